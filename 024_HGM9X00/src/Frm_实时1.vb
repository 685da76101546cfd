' Refreshes the real-time monitoring form on every TmrDisplay tick by turning raw values from the
' shared arrays RealTimeData and RealTimeData2 into unit-labelled text, state text and indicator
' images. Each tick first runs the alarm, input/output and ECU refresh routines, then checks the
' two NorleNix.Common communication error flags. If either flag is set, every value label is
' filled with a placeholder, the indicator images are reset, and the handler returns early.
' Otherwise ModConfig decides which rows are shown and how some values are read, InitValue(1)
' picks the text set, and Common helpers draw the LED and switch images. The handler only reads
' these arrays and InitValue, and only writes to the form's controls.
Partial Public Class Frm_实时1
    Inherits Form

    ''' <summary>
    ''' Single entry point for the whole display refresh, so its order matters: the helper refreshes
    ''' run on every tick, then exactly one of two paths runs, either the placeholder path or the
    ''' live-value path.
    ''' </summary>
    Private Sub TmrDisplay_Tick(sender As Object, e As EventArgs) Handles TmrDisplay.Tick
        ' Any runtime error in a statement is skipped and the next statement runs, so a failed
        ' conversion or cast leaves that one control showing its previous value and the rest of
        ' the tick still updates.
        On Error Resume Next
        ' These three refresh routines run before the communication check, so they are called on
        ' every tick, including ticks where the placeholder path returns early.
        Call AlarmsDisplay()
        Call InputOutput()
        ECUDataVisible()
        ' Loop index for the two panel resets below; because it is a Byte and the bounds go
        ' through CByte, each panel is expected to hold between 1 and 256 child controls.
        Dim I As Byte = 0
        ' VB's Or evaluates both flags without short-circuiting; if either one is True the tick
        ' shows placeholders and returns, and no value from RealTimeData is read.
        If NorleNix.Common.ComData_Err = True Or NorleNix.Common.Com_Err = True Then
            ' Both branches blank the same sixteen labels, so ModConfig(39) only decides whether
            ' GroupBox11 stays enabled while communication is down.
            If ModConfig(39) = 0 Then
                GroupBox11.Enabled = False
                Label1.Text = "- - -"
                Label2.Text = "- - -"
                Label3.Text = "- - -"
                Label4.Text = "- - -"
                Label5.Text = "- - -"
                Label6.Text = "- - -"
                Label7.Text = "- - -"
                Label8.Text = "- - -"
                Label63.Text = "- - -"
                Label48.Text = "- - -"
                Label58.Text = "- - -"
                Label60.Text = "- - -"
                Label67.Text = "- - -"
                Label68.Text = "- - -"
                Label70.Text = "- - -"
                Label72.Text = "- - -"
            Else
                GroupBox11.Enabled = True
                Label1.Text = "- - -"
                Label2.Text = "- - -"
                Label3.Text = "- - -"
                Label4.Text = "- - -"
                Label5.Text = "- - -"
                Label6.Text = "- - -"
                Label7.Text = "- - -"
                Label8.Text = "- - -"
                Label63.Text = "- - -"
                Label48.Text = "- - -"
                Label58.Text = "- - -"
                Label60.Text = "- - -"
                Label67.Text = "- - -"
                Label68.Text = "- - -"
                Label70.Text = "- - -"
                Label72.Text = "- - -"
            End If
            ' These labels are blanked whatever ModConfig(39) holds; they match the labels that
            ' the live path fills outside the ModConfig(39) check.
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"
            Label12.Text = "- - -"
            Label12.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"
            Label36.Text = "- - -"
            Label35.Text = "- - -"
            Label38.Text = "- - -"
            Label40.Text = "- - -"
            Label90.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label133.Text = "- - -"
            Label135.Text = "- - -"
            Label137.Text = "- - -"
            Label139.Text = "- - -"
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label138.Text = "- - -"
            Label88.Text = "- - -"
            Label98.Text = "- - -"
            Label116.Text = "- - -"
            Label76.Text = "- - -"
            Label78.Text = "- - -"
            Label86.Text = "- - -"
            ' The date and time placeholders keep the same shape as the live text written further
            ' down, so the label widths do not jump between the two states.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            ' Resets the ten LED boxes that the live path redraws through Common.LedDisplayN1, so
            ' stale lamp states are not left on screen.
            PictureBox26.Image = My.Resources.ULight
            PictureBox27.Image = My.Resources.ULight
            PictureBox28.Image = My.Resources.ULight
            PictureBox29.Image = My.Resources.ULight
            PictureBox30.Image = My.Resources.ULight
            PictureBox31.Image = My.Resources.ULight
            PictureBox32.Image = My.Resources.ULight
            PictureBox33.Image = My.Resources.ULight
            PictureBox34.Image = My.Resources.ULight
            PictureBox35.Image = My.Resources.ULight
            ' These four boxes are forced visible here, while the live path never sets their
            ' Visible property directly; any hiding must come from code outside this handler.
            PictureBox6.Visible = True
            PictureBox7.Visible = True
            PictureBox18.Visible = True
            PictureBox19.Visible = True
            ' Every child of Panel2 is cast to PictureBox and given the 开关_断 image; a child of
            ' another control type raises a cast error that On Error Resume Next skips.
            For I = 0 To CByte(Panel2.Controls.Count - 1)
                CType(Panel2.Controls(I), PictureBox).Image = My.Resources.开关_断
            Next
            ' Same reset for Panel3, giving each child the ULight image.
            For I = 0 To CByte(Panel3.Controls.Count - 1)
                CType(Panel3.Controls(I), PictureBox).Image = My.Resources.ULight
            Next
            PictureBox24.Image = My.Resources.ULight
            PictureBox25.Image = My.Resources.ULight
            ' Uses the same image that the live path shows when Common.BitDataN(35, 0) is True.
            PictureBox13.Image = My.Resources.急停_合
            ' Returning here keeps the live path below from running, so no RealTimeData value is
            ' shown while a communication error flag is set.
            Exit Sub
        Else
            ' Only runs when communication is up, so control visibility set by ControlTypeVisible
            ' is not refreshed during an error.
            Call ControlTypeVisible()
            ' When ModConfig(39) is 0 this group of values is never decoded, and five more labels
            ' (76, 78, 86, 38, 40) are blanked that the error path always blanks.
            If ModConfig(39) = 0 Then
                GroupBox11.Enabled = False
                Label76.Text = "- - -"
                Label78.Text = "- - -"
                Label86.Text = "- - -"
                Label38.Text = "- - -"
                Label40.Text = "- - -"
                Label1.Text = "- - -"
                Label2.Text = "- - -"
                Label3.Text = "- - -"
                Label4.Text = "- - -"
                Label5.Text = "- - -"
                Label6.Text = "- - -"
                Label7.Text = "- - -"
                Label8.Text = "- - -"
                Label63.Text = "- - -"
                Label48.Text = "- - -"
                Label58.Text = "- - -"
                Label60.Text = "- - -"
                Label67.Text = "- - -"
                Label68.Text = "- - -"
                Label70.Text = "- - -"
                Label72.Text = "- - -"
            Else

                ' Every single-register value below follows the same rule: raw 0x7FFF shows
                ' "++++", raw 0x7FFE shows "####", and any other value is converted and given its
                ' unit.
                If RealTimeData(117) = &H7FFFS Then
                    Label1.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(117) = &H7FFES Then
                    Label1.Text = "####kPa,####bar,####psi"
                Else
                    ' Pressure is shown in three units from one raw kPa value: for example, raw
                    ' 250 gives "250kPa," then 250/100 = "2.50bar," then 250*0.145 = "36.25psi".
                    Label1.Text = CStr(CUShort(RealTimeData(117))) & "kPa," & Format(RealTimeData(117) / 100, "0.00") & "bar," & Format(RealTimeData(117) * 0.145, "0.00") & "psi"
                End If
                If RealTimeData(118) = &H7FFFS Then
                    Label2.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(118) = &H7FFES Then
                    Label2.Text = "####kPa,####bar,####psi"
                Else
                    Label2.Text = CStr(CUShort(RealTimeData(118))) & "kPa," & Format(RealTimeData(118) / 100, "0.00") & "bar," & Format(RealTimeData(118) * 0.145, "0.00") & "psi"
                End If
                If RealTimeData(119) = &H7FFFS Then
                    Label3.Text = "++++" & "°C," & "++++" & "°F"
                ElseIf RealTimeData(119) = &H7FFES Then
                    Label3.Text = "####" & "°C," & "####" & "°F"
                Else
                    ' Temperatures go through Common.Cint16 and are then converted with F = 32 +
                    ' C*1.8; for example, 25 becomes "25°C," and 25*1.8+32 = 77 gives "77°F".
                    Label3.Text = CStr(Common.Cint16(RealTimeData(119))) & "°C," & Format((32 + (Common.Cint16(RealTimeData(119)) * 1.8)), "###") & "°F"
                End If
                If RealTimeData(120) = &H7FFFS Then
                    Label4.Text = "++++" & "°C," & "++++" & "°F"
                ElseIf RealTimeData(120) = &H7FFES Then
                    Label4.Text = "####" & "°C," & "####" & "°F"
                Else
                    Label4.Text = CStr(Common.Cint16(RealTimeData(120))) & "°C," & Format((32 + (Common.Cint16(RealTimeData(120)) * 1.8)), "###") & "°F"
                End If
                If RealTimeData(121) = &H7FFFS Then
                    Label5.Text = "++++" & "°C," & "++++" & "°F"
                ElseIf RealTimeData(121) = &H7FFES Then
                    Label5.Text = "####" & "°C," & "####" & "°F"
                Else
                    Label5.Text = CStr(Common.Cint16(RealTimeData(121))) & "°C," & Format((32 + (Common.Cint16(RealTimeData(121)) * 1.8)), "###") & "°F"
                End If
                If RealTimeData(122) = &H7FFFS Then
                    Label6.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(122) = &H7FFES Then
                    Label6.Text = "####kPa,####bar,####psi"
                Else
                    Label6.Text = CStr(CUShort(RealTimeData(122))) & "kPa," & Format(RealTimeData(122) / 100, "0.00") & "bar," & Format(RealTimeData(122) * 0.145, "0.00") & "psi"
                End If
                If RealTimeData(123) = &H7FFFS Then
                    Label7.Text = "++++" & " L/h"
                ElseIf RealTimeData(123) = &H7FFES Then
                    Label7.Text = "####" & " L/h"
                Else
                    ' Fuel rate is held in tenths: raw 123 shows "12.3 L/h", and the format keeps
                    ' at least one integer digit, so raw 5 shows "0.5 L/h".
                    Label7.Text = Format(RealTimeData(123) / 10, "#######0.0") & " L/h"
                End If
                If RealTimeData(115) = &H7FFFS Then
                    Label38.Text = "++++" & "%"
                ElseIf RealTimeData(115) = &H7FFES Then
                    Label38.Text = "####" & "%"
                Else
                    ' Percent values without a divisor are shown as whole numbers, so raw 87 shows
                    ' "87%".
                    Label38.Text = CStr(CUShort(RealTimeData(115))) & "%"
                End If
                If RealTimeData(116) = &H7FFFS Then
                    Label40.Text = "++++" & "°C"
                ElseIf RealTimeData(116) = &H7FFES Then
                    Label40.Text = "####" & "°C"
                Else
                    Label40.Text = CStr(Common.Cint16(RealTimeData(116))) & "°C"
                End If
                ' Label8 reads the value built from RealTimeData(125) shifted left 16 and added to
                ' RealTimeData(124); its sentinels are the 32-bit values 2147483647 ("++++") and
                ' 2147483646 ("####") rather than the 16-bit ones.
                If (RealTimeData(125) << 16) + RealTimeData(124) = 2147483647 Then
                    Label8.Text = "++++" & " L"
                ElseIf (RealTimeData(125) << 16) + RealTimeData(124) = 2147483646 Then
                    Label8.Text = "####" & " L"
                Else
                    Label8.Text = CStr((RealTimeData(125) << 16) + RealTimeData(124)) & " L"
                End If
                If RealTimeData(127) = &H7FFFS Then
                    Label76.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(127) = &H7FFES Then
                    Label76.Text = "####kPa,####bar,####psi"
                Else
                    Label76.Text = CStr(CUShort(RealTimeData(127))) & "kPa," & Format(RealTimeData(127) / 100, "0.00") & "bar," & Format(RealTimeData(127) * 0.145, "0.00") & "psi"
                End If
                If RealTimeData(128) = &H7FFFS Then
                    Label78.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(128) = &H7FFES Then
                    Label78.Text = "####kPa,####bar,####psi"
                Else
                    Label78.Text = CStr(CUShort(RealTimeData(128))) & "kPa," & Format(RealTimeData(128) / 100, "0.00") & "bar," & Format(RealTimeData(128) * 0.145, "0.00") & "psi"
                End If
                If RealTimeData(190) = &H7FFFS Then
                    Label86.Text = "++++" & "%"
                ElseIf RealTimeData(190) = &H7FFES Then
                    Label86.Text = "####" & "%"
                Else
                    ' Held in tenths, with one decimal place: raw 456 shows "45.6%".
                    Label86.Text = Format(RealTimeData(190) / 10, "0.0") & "%"
                End If

                ' GroupBox11 is enabled in the live path only when ModConfig(39) is non-zero,
                ' matching the disabled state set in the branch above.
                GroupBox11.Enabled = True
                If RealTimeData(126) = &H7FFFS Then
                    Label63.Text = "++++%"
                ElseIf RealTimeData(126) = &H7FFES Then
                    Label63.Text = "####%"
                Else
                    Label63.Text = Format(RealTimeData(126) / 10, "0.0") & "%"
                End If
                If RealTimeData(131) = &H7FFFS Then
                    Label48.Text = "++++V"
                ElseIf RealTimeData(131) = &H7FFES Then
                    Label48.Text = "####V"
                Else
                    ' Voltage is held in tenths: raw 245 shows "24.5V".
                    Label48.Text = Format(RealTimeData(131) / 10, "0.0") & "V"
                End If
                If RealTimeData(132) = &H7FFFS Then
                    Label58.Text = "++++kPa"
                ElseIf RealTimeData(132) = &H7FFES Then
                    Label58.Text = "####kPa"
                Else
                    Label58.Text = CStr(CUShort(RealTimeData(132))) & "kPa"
                End If
                If RealTimeData(119) = &H7FFFS Then
                    Label72.Text = "++++" & "°C," & "++++" & "°F"
                ElseIf RealTimeData(119) = &H7FFES Then
                    Label72.Text = "####" & "°C," & "####" & "°F"
                Else
                    ' Reads the same register as Label3, but its normal text carries only the °C
                    ' value, while its sentinel texts keep both units.
                    Label72.Text = CStr(Common.Cint16(RealTimeData(119))) & "°C"
                End If
                If RealTimeData(211) = &H7FFFS Then
                    Label60.Text = "++++%"
                ElseIf RealTimeData(211) = &H7FFES Then
                    Label60.Text = "####%"
                Else
                    ' Held in hundredths, with two decimals: raw 1234 shows "12.34%".
                    Label60.Text = Format(RealTimeData(211) / 100, "0.00") & "%"
                End If
                If RealTimeData(212) = &H7FFFS Then
                    Label67.Text = "++++" & "°C"
                ElseIf RealTimeData(212) = &H7FFES Then
                    Label67.Text = "####" & "°C"
                Else
                    Label67.Text = CStr(Common.Cint16(RealTimeData(212))) & "°C"
                End If
                If RealTimeData(213) = &H7FFFS Then
                    Label68.Text = "++++%"
                ElseIf RealTimeData(213) = &H7FFES Then
                    Label68.Text = "####%"
                Else
                    Label68.Text = Format(RealTimeData(213) / 10, "0.0") & "%"
                End If
                If RealTimeData(129) = &H7FFFS Then
                    Label70.Text = "++++" & "kPa"
                ElseIf RealTimeData(129) = &H7FFES Then
                    Label70.Text = "####" & "kPa"
                Else
                    Label70.Text = CStr(CUShort(RealTimeData(129))) & "kPa"
                End If
            End If
            ' From here on the values are decoded whatever ModConfig(39) holds.
            If RealTimeData(94) = &H7FFFS Then
                Label9.Text = "++++ r/min "
            ElseIf RealTimeData(94) = &H7FFES Then
                Label9.Text = "#### r/min "
            Else
                ' Speed is shown as the raw value with no scaling, so raw 1500 shows "1500 r/min
                ' ".
                Label9.Text = CStr(CUShort(RealTimeData(94))) & " r/min "
            End If
            If RealTimeData(95) = &H7FFFS Then
                Label10.Text = "++++ V"
            ElseIf RealTimeData(95) = &H7FFES Then
                Label10.Text = "#### V"
            Else
                ' Both voltages are held in tenths: raw 2305 shows "230.5 V"; Label11's normal
                ' text ends with an extra trailing space.
                Label10.Text = Format(RealTimeData(95) / 10, "###0.0") & " V"
            End If
            If RealTimeData(96) = &H7FFFS Then
                Label11.Text = "++++ V"
            ElseIf RealTimeData(96) = &H7FFES Then
                Label11.Text = "#### V"
            Else
                Label11.Text = Format(RealTimeData(96) / 10, "###0.0") & " V "
            End If

            If RealTimeData(164) = &H7FFFS Then
                Label88.Text = "++++" & "min"
            ElseIf RealTimeData(164) = &H7FFES Then
                Label88.Text = "####" & "min"
            Else
                ' RealTimeData(164) is also the first field of Label90 further down, so this label
                ' and that one show the same minute count.
                Label88.Text = CStr(CUShort(RealTimeData(164))) & "min"
            End If
            ' The RealTimeData2 value is built from word 31 shifted left 16 plus word 30 and
            ' compared against unsigned 32-bit sentinels 0xFFFFFFFF and 0xFFFFFFFE; otherwise it
            ' is divided by 100, so 12345 shows "123.45 h".
            If (RealTimeData2(31) << 16) + RealTimeData2(30) = &HFFFFFFFFUI Then
                Label98.Text = "++++ h"
            ElseIf (RealTimeData2(31) << 16) + RealTimeData2(30) = &HFFFFFFFEUI Then
                Label98.Text = "#### h"
            Else
                Label98.Text = Format(((RealTimeData2(31) << 16) + RealTimeData2(30)) / 100, "0.00") & " h"
            End If
            If RealTimeData2(34) = &H7FFFS Then
                Label116.Text = "++++"
            ElseIf RealTimeData2(34) = &H7FFES Then
                Label116.Text = "####"
            Else
                ' Read as a signed value through Common.Cint16; the sentinel texts carry no "%"
                ' suffix, unlike the normal text.
                Label116.Text = CStr(Common.Cint16(RealTimeData2(34))) & "%"
            End If

            ' The signal row is shown only when ModConfig(159) is exactly 1; any other value hides
            ' both the caption and the value.
            If ModConfig(159) = 1 Then
                Label115.Visible = True
                Label12.Visible = True
                ' InitValue(1) selects the text set: 0 gives simplified Chinese, 2 gives
                ' traditional Chinese and 1 gives English; any other value leaves Label12's text
                ' as it was.
                If InitValue(1) = 0 Then
                    ' Signal bands from RealTimeData(97): 0 or 32 and up is no signal, 24 to 31 is
                    ' strong, 9 to 23 is medium, and anything else (1 to 8) is weak. For example,
                    ' 20 is medium and 8 is weak.
                    If (RealTimeData(97) = 0) Or (RealTimeData(97) >= 32) Then
                        Label12.Text = "无信号"
                    ElseIf (RealTimeData(97) >= 24) And (RealTimeData(97) < 32) Then
                        Label12.Text = "强"
                    ElseIf (RealTimeData(97) > 8) And (RealTimeData(97) < 24) Then
                        Label12.Text = "中"
                    Else
                        Label12.Text = "弱"
                    End If
                ElseIf InitValue(1) = 2 Then
                    ' Same bands as above, with traditional Chinese text.
                    If (RealTimeData(97) = 0) Or (RealTimeData(97) >= 32) Then
                        Label12.Text = "無信號"
                    ElseIf (RealTimeData(97) >= 24) And (RealTimeData(97) < 32) Then
                        Label12.Text = "强"
                    ElseIf (RealTimeData(97) > 8) And (RealTimeData(97) < 24) Then
                        Label12.Text = "中"
                    Else
                        Label12.Text = "弱"
                    End If
                ElseIf InitValue(1) = 1 Then
                    ' Same bands as above, with English text.
                    If (RealTimeData(97) = 0) Or (RealTimeData(97) >= 32) Then
                        Label12.Text = "No Signal"
                    ElseIf (RealTimeData(97) >= 24) And (RealTimeData(97) < 32) Then
                        Label12.Text = "Strong"
                    ElseIf (RealTimeData(97) > 8) And (RealTimeData(97) < 24) Then
                        Label12.Text = "Medium"
                    Else
                        Label12.Text = "Weak"
                    End If
                End If
            Else
                ' Hiding both the caption and the value keeps the row from showing a stale reading
                ' when the feature is off.
                Label115.Visible = False
                Label12.Visible = False
            End If
            ' Optional sensor rows share one pattern: config 0 hides the row, 16 or 17 shows
            ' "++++" without reading the register, and any other value decodes the register and
            ' shows the row.
            If ModConfig(285) = 0 Then
                Label27.Visible = False
                Label32.Visible = False
            ElseIf (ModConfig(285) = 16 Or ModConfig(285) = 17) Then
                Label32.Text = "++++" & "°C," & "++++" & "°F"
            Else
                If RealTimeData(102) = &H7FFFS Then
                    Label32.Text = "++++" & "°C," & "++++" & "°F"
                ElseIf RealTimeData(102) = &H7FFES Then
                    Label32.Text = "####" & "°C," & "####" & "°F"
                Else
                    ' Same Celsius-to-Fahrenheit conversion as the fixed temperature rows, here
                    ' from RealTimeData(102).
                    Label32.Text = CStr(Common.Cint16(RealTimeData(102))) & "°C," & Format((32 + (Common.Cint16(RealTimeData(102)) * 1.8)), "###") & "°F"
                End If
                Label27.Visible = True
                Label32.Visible = True
            End If
            ' Pressure sensor row driven by ModConfig(336) and RealTimeData(104), using the
            ' three-unit pressure text.
            If ModConfig(336) = 0 Then
                Label28.Visible = False
                Label33.Visible = False
            ElseIf (ModConfig(336) = 16 Or ModConfig(336) = 17) Then
                Label33.Text = "++++kPa,++++bar,++++psi"
            Else
                If RealTimeData(104) = &H7FFFS Then
                    Label33.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(104) = &H7FFES Then
                    Label33.Text = "####kPa,####bar,####psi"
                Else
                    Label33.Text = CStr(CUShort(RealTimeData(104))) & "kPa," & Format(RealTimeData(104) / 100, "0.00") & "bar," & Format(RealTimeData(104) * 0.145, "0.00") & "psi"
                End If
                Label28.Visible = True
                Label33.Visible = True
            End If
            ' Percent sensor row driven by ModConfig(379) and RealTimeData(106), shown as a whole
            ' number.
            If ModConfig(379) = 0 Then
                Label29.Visible = False
                Label34.Visible = False
            ElseIf (ModConfig(379) = 16 Or ModConfig(379) = 17) Then
                Label34.Text = "++++" & "%"
            Else
                If RealTimeData(106) = &H7FFFS Then
                    Label34.Text = "++++" & "%"
                ElseIf RealTimeData(106) = &H7FFES Then
                    Label34.Text = "####" & "%"
                Else
                    Label34.Text = CStr(CUShort(RealTimeData(106))) & "%"
                End If
                Label29.Visible = True
                Label34.Visible = True
            End If
            ' First programmable sensor: ModConfig(426) turns it on and off and marks the 16 or 17
            ' case, while ModConfig(425) picks the kind of value held in RealTimeData(108).
            If ModConfig(426) = 0 Then
                Label30.Visible = False
                Label35.Visible = False
            Else
                ' Called on every tick while this sensor is on, before the value text is set.
                SensorName("可编程传感器1")
                ' 1 selects temperature text, 2 selects pressure text and 3 selects percent text;
                ' any other value leaves Label35's text unchanged, but the row is still made
                ' visible below.
                Select Case ModConfig(425)
                    Case 1
                        If (ModConfig(426) = 16 Or ModConfig(426) = 17) Then
                            Label35.Text = "++++" & "°C," & "++++" & "°F"
                        Else
                            If RealTimeData(108) = &H7FFFS Then
                                Label35.Text = "++++" & "°C," & "++++" & "°F"
                            ElseIf RealTimeData(108) = &H7FFES Then
                                Label35.Text = "####" & "°C," & "####" & "°F"
                            Else
                                Label35.Text = CStr(Common.Cint16(RealTimeData(108))) & "°C," & Format((32 + (Common.Cint16(RealTimeData(108)) * 1.8)), "###") & "°F"
                            End If
                        End If

                    Case 2
                        If (ModConfig(426) = 16 Or ModConfig(426) = 17) Then
                            Label35.Text = "++++kPa,++++bar,++++psi"
                        Else
                            If RealTimeData(108) = &H7FFFS Then
                                Label35.Text = "++++kPa,++++bar,++++psi"
                            ElseIf RealTimeData(108) = &H7FFES Then
                                Label35.Text = "####kPa,####bar,####psi"
                            Else
                                Label35.Text = CStr(CUShort(RealTimeData(108))) & "kPa," & Format(RealTimeData(108) / 100, "0.00") & "bar," & Format(RealTimeData(108) * 0.145, "0.00") & "psi"
                            End If
                        End If
                    Case 3
                        If (ModConfig(426) = 16 Or ModConfig(426) = 17) Then
                            Label35.Text = "++++" & "%"
                        Else
                            If RealTimeData(108) = &H7FFFS Then
                                Label35.Text = "++++" & "%"
                            ElseIf RealTimeData(108) = &H7FFES Then
                                Label35.Text = "####" & "%"
                            Else
                                Label35.Text = CStr(CUShort(RealTimeData(108))) & "%"
                            End If
                        End If
                End Select
                Label30.Visible = True
                Label35.Visible = True
            End If
            ' Second programmable sensor, the same scheme using ModConfig(469) for on/off,
            ' ModConfig(468) for the kind of value, and RealTimeData(110) for the reading.
            If ModConfig(469) = 0 Then
                Label31.Visible = False
                Label36.Visible = False
            Else
                SensorName("可编程传感器2")
                Select Case ModConfig(468)
                    Case 1
                        If (ModConfig(469) = 16 Or ModConfig(469) = 17) Then
                            Label36.Text = "++++" & "°C," & "++++" & "°F"
                        Else
                            If RealTimeData(110) = &H7FFFS Then
                                Label36.Text = "++++" & "°C," & "++++" & "°F"
                            ElseIf RealTimeData(110) = &H7FFES Then
                                Label36.Text = "####" & "°C," & "####" & "°F"
                            Else
                                Label36.Text = CStr(Common.Cint16(RealTimeData(110))) & "°C," & Format((32 + (Common.Cint16(RealTimeData(110)) * 1.8)), "###") & "°F"
                            End If
                        End If

                    Case 2
                        If (ModConfig(469) = 16 Or ModConfig(469) = 17) Then
                            Label36.Text = "++++kPa,++++bar,++++psi"
                        Else
                            If RealTimeData(110) = &H7FFFS Then
                                Label36.Text = "++++kPa,++++bar,++++psi"
                            ElseIf RealTimeData(110) = &H7FFES Then
                                Label36.Text = "####kPa,####bar,####psi"
                            Else
                                Label36.Text = CStr(CUShort(RealTimeData(110))) & "kPa," & Format(RealTimeData(110) / 100, "0.00") & "bar," & Format(RealTimeData(110) * 0.145, "0.00") & "psi"
                            End If
                        End If
                    Case 3
                        If (ModConfig(469) = 16 Or ModConfig(469) = 17) Then
                            Label36.Text = "++++" & "%"
                        Else
                            If RealTimeData(110) = &H7FFFS Then
                                Label36.Text = "++++" & "%"
                            ElseIf RealTimeData(110) = &H7FFES Then
                                Label36.Text = "####" & "%"
                            Else
                                Label36.Text = CStr(CUShort(RealTimeData(110))) & "%"
                            End If
                        End If
                End Select
                Label31.Visible = True
                Label36.Visible = True
            End If
            ' For the two model names listed here, the Then branch is empty, so GroupBox3 and
            ' Label90 keep their visibility from elsewhere; for all other models, visibility
            ' follows ModConfig(274).
            If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Else
                ' IIf returns True only when ModConfig(274) is 1, and Label90 is then given the
                ' same visibility as the group box.
                GroupBox3.Visible = IIf(ModConfig(274) = 1, True, False)
                Label90.Visible = GroupBox3.Visible
            End If
            ' Label90 and Label91 are written even while hidden; each joins three registers as
            ' h:mm:ss, so 5, 7 and 9 give "5:07:09".
            Label90.Text = Format(RealTimeData(164), "######0:") & Format(RealTimeData(165), "00:") & Format(RealTimeData(166), "00")
            Label91.Text = Format(RealTimeData(152), "######0:") & Format(RealTimeData(153), "00:") & Format(RealTimeData(154), "00")
            ' Shown as the raw count with no unit.
            Label92.Text = CStr(CUShort(RealTimeData(155)))

            ' Each pair of registers is combined by Common.CU16toInt32 in the argument order
            ' shown, then divided by 10 and shown with one decimal.
            Label96.Text = Format(Common.CU16toInt32(RealTimeData(157), RealTimeData(156)) / 10, "0.0")
            Label97.Text = Format(Common.CU16toInt32(RealTimeData(159), RealTimeData(158)) / 10, "0.0")
            Label99.Text = Format(Common.CU16toInt32(RealTimeData(161), RealTimeData(160)) / 10, "0.0")
            ' The year gets a "20" prefix in front of the last two digits of its register; the
            ' month and day are zero-padded to two digits.
            Label118.Text = "20" & Strings.Right(Format(RealTimeData(178), "00"), 2) & "-" & Strings.Right(Format(RealTimeData(179), "00"), 2) & "-" & Format(RealTimeData(180), "00")
            ' Hours, minutes and seconds are each zero-padded to two digits.
            Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")
            ' The three language branches have the same layout and differ only in which text
            ' lookups they call; an InitValue(1) value outside 0 to 2 leaves all four state labels
            ' and their timers unchanged.
            If InitValue(1) = 0 Then
                ' State text comes from a lookup on the raw state code, and each state is followed
                ' by its remaining-time register.
                Label132.Text = ParaSet.EngState_C(RealTimeData(142))
                ' A remaining time of 0 hides both the time caption and the value, so only active
                ' countdowns are shown.
                If RealTimeData(143) = 0 Then
                    Label126.Visible = False
                    Label133.Visible = False
                Else
                    Label133.Text = CStr(CUShort(RealTimeData(143))) & "s"
                    Label126.Visible = True
                    Label133.Visible = True
                End If

                Label134.Text = ParaSet.RemoteStartState_C(RealTimeData(144))
                If RealTimeData(145) = 0 Then
                    Label142.Visible = False
                    Label135.Visible = False
                Else
                    ' For the five listed controller names this timer register counts in
                    ' twentieths of a second, and for others in tenths. CLng rounds half to even,
                    ' so raw 150 shows "8s" after dividing by 20, or "15s" after dividing by 10.
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"
                    Else
                        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"
                    End If
                    Label142.Visible = True
                    Label135.Visible = True
                End If

                ' The ATS state text comes from MonitoringControl, while the other three state
                ' lookups come from ParaSet.
                Label136.Text = MonitoringControl.ATSState_C(RealTimeData(146))
                If RealTimeData(147) = 0 Then
                    Label103.Visible = False
                    Label137.Visible = False
                Else
                    Label137.Text = CStr(CUShort(RealTimeData(147))) & "s"
                    Label103.Visible = True
                    Label137.Visible = True
                End If

                ' The main-state timer uses the same divide-by-20 or divide-by-10 rule as the
                ' remote-start timer.
                Label138.Text = ParaSet.MainState_C(RealTimeData(148))
                If RealTimeData(149) = 0 Then
                    Label131.Visible = False
                    Label139.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"
                    Else
                        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"
                    End If
                    Label131.Visible = True
                    Label139.Visible = True
                End If
            ElseIf InitValue(1) = 2 Then
                ' Same layout as the InitValue(1) = 0 branch, using the _TW lookups.
                Label132.Text = ParaSet.EngState_TW(RealTimeData(142))
                If RealTimeData(143) = 0 Then
                    Label126.Visible = False
                    Label133.Visible = False
                Else
                    Label133.Text = CStr(CUShort(RealTimeData(143))) & "s"
                    Label126.Visible = True
                    Label133.Visible = True
                End If

                Label134.Text = ParaSet.RemoteStartState_TW(RealTimeData(144))
                If RealTimeData(145) = 0 Then
                    Label142.Visible = False
                    Label135.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"
                    Else
                        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"
                    End If
                    Label142.Visible = True
                    Label135.Visible = True
                End If

                Label136.Text = MonitoringControl.ATSState_TW(RealTimeData(146))
                If RealTimeData(147) = 0 Then
                    Label103.Visible = False
                    Label137.Visible = False
                Else
                    Label137.Text = CStr(CUShort(RealTimeData(147))) & "s"
                    Label103.Visible = True
                    Label137.Visible = True
                End If

                Label138.Text = ParaSet.MainState_TW(RealTimeData(148))
                If RealTimeData(149) = 0 Then
                    Label131.Visible = False
                    Label139.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"
                    Else
                        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"
                    End If
                    Label131.Visible = True
                    Label139.Visible = True
                End If
            ElseIf InitValue(1) = 1 Then
                ' Same layout again, using the _E lookups.
                Label132.Text = ParaSet.EngState_E(RealTimeData(142))
                If RealTimeData(143) = 0 Then
                    Label126.Visible = False
                    Label133.Visible = False
                Else
                    Label133.Text = CStr(CUShort(RealTimeData(143))) & "s"
                    Label126.Visible = True
                    Label133.Visible = True
                End If

                Label134.Text = ParaSet.RemoteStartState_E(RealTimeData(144))
                If RealTimeData(145) = 0 Then
                    Label142.Visible = False
                    Label135.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"
                    Else
                        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"
                    End If
                    Label142.Visible = True
                    Label135.Visible = True
                End If

                Label136.Text = MonitoringControl.ATSState_E(RealTimeData(146))
                If RealTimeData(147) = 0 Then
                    Label103.Visible = False
                    Label137.Visible = False
                Else
                    Label137.Text = CStr(CUShort(RealTimeData(147))) & "s"
                    Label103.Visible = True
                    Label137.Visible = True
                End If

                Label138.Text = ParaSet.MainState_E(RealTimeData(148))
                If RealTimeData(149) = 0 Then
                    Label131.Visible = False
                    Label139.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"
                    Else
                        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"
                    End If
                    Label131.Visible = True
                    Label139.Visible = True
                End If
            End If

            ' Redraws the ten LED boxes that the error path reset to ULight; each call passes the
            ' box and two numbers that Common.LedDisplayN1 uses to choose its image.
            Common.LedDisplayN1(PictureBox26, 0, 11)
            Common.LedDisplayN1(PictureBox27, 0, 10)
            Common.LedDisplayN1(PictureBox28, 0, 8)
            Common.LedDisplayN1(PictureBox29, 0, 9)
            Common.LedDisplayN1(PictureBox30, 43, 0)
            Common.LedDisplayN1(PictureBox31, 43, 1)
            Common.LedDisplayN1(PictureBox32, 43, 2)
            Common.LedDisplayN1(PictureBox33, 43, 3)
            Common.LedDisplayN1(PictureBox34, 0, 0)
            Common.LedDisplayN1(PictureBox35, 43, 4)
            ' The switch images all use 35 as the first argument, with indices 1 to 13 in order;
            ' PictureBox22 takes index 13.
            Common.DigitalDisplayN(PictureBox1, 35, 1)
            Common.DigitalDisplayN(PictureBox2, 35, 2)
            Common.DigitalDisplayN(PictureBox3, 35, 3)
            Common.DigitalDisplayN(PictureBox4, 35, 4)
            Common.DigitalDisplayN(PictureBox5, 35, 5)
            Common.DigitalDisplayN(PictureBox6, 35, 6)
            Common.DigitalDisplayN(PictureBox7, 35, 7)
            Common.DigitalDisplayN(PictureBox8, 35, 8)
            Common.DigitalDisplayN(PictureBox9, 35, 9)
            Common.DigitalDisplayN(PictureBox10, 35, 10)
            Common.DigitalDisplayN(PictureBox11, 35, 11)
            Common.DigitalDisplayN(PictureBox12, 35, 12)
            Common.DigitalDisplayN(PictureBox22, 35, 13)
            ' These ten boxes use 37 as the first argument; PictureBox24 and PictureBox25 take
            ' indices 0 and 1, and PictureBox14 to PictureBox21 take 2 to 9.
            Common.LedDisplayN1(PictureBox14, 37, 2)
            Common.LedDisplayN1(PictureBox15, 37, 3)
            Common.LedDisplayN1(PictureBox16, 37, 4)
            Common.LedDisplayN1(PictureBox17, 37, 5)
            Common.LedDisplayN1(PictureBox18, 37, 6)
            Common.LedDisplayN1(PictureBox19, 37, 7)
            Common.LedDisplayN1(PictureBox20, 37, 8)
            Common.LedDisplayN1(PictureBox21, 37, 9)
            Common.LedDisplayN1(PictureBox24, 37, 0)
            Common.LedDisplayN1(PictureBox25, 37, 1)
            ' PictureBox13 is driven by Common.BitDataN(35, 0): True selects 急停_合 and False
            ' selects 急停_断.
            If Common.BitDataN(35, 0) = True Then
                PictureBox13.Image = My.Resources.急停_合
            Else
                PictureBox13.Image = My.Resources.急停_断
            End If
        End If
    End Sub
End Class
