' Shows live readings for eight expansion analog input channels. Load raises
' ComCmd_Loc.ReadAIN8Config and sets ReadModdataCount, saves the designer label captions as
' default channel names, then starts Timer1; FormClosed clears the flag again. On each tick the
' form shows default names and "---" values when ComData_Err is set or entry 0 of
' BigConfig_EXPAIN8 has ModValue 0. Otherwise it refreshes each name/value label pair from the
' configuration and from RealTimeData.
Imports NorleNix

Public Class Frm_AIN8_Monitor
    ''' <summary>
    ''' Default names of the eight channels, indexed 0 to 7 in the same order as the label pairs
    ''' used by Timer1_Tick.
    ''' </summary>
    Dim tempStr1(7) As String
    Private Sub Frm_AIN8_Monitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flag raised in Load.
        ComCmd_Loc.ReadAIN8Config = False
    End Sub

    Private Sub Frm_AIN8_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadModdataCount = 7
        ComCmd_Loc.ReadAIN8Config = True
        ' Must run before the timer starts, because a tick can replace the name labels with
        ' configured text and the designer captions would then be lost.
        GetLoadName()
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err = True Then
            InitName(0)
            InitLabel(0)
        Else
            ' Entry 0 acts as a master switch: at 0 the whole group box is disabled and the
            ' defaults are shown.
            If BigConfig_EXPAIN8.ConfigList(0).ModValue = 0 Then
                InitName(1)
                InitLabel(1)
                GroupBox1.Enabled = False
            Else
                GroupBox1.Enabled = True
                ' Channels are laid out with a stride of 49: type entries 2, 51, … 345, name
                ' entries 41, 90, … 384, and reading slots 375 to 382 in RealTimeData.
                SetValue_1_8(Label28, Label27, 2, 41, tempStr1(0), 375, BigConfig_EXPAIN8)
                SetValue_1_8(Label31, Label29, 51, 90, tempStr1(1), 376, BigConfig_EXPAIN8)
                SetValue_1_8(Label32, Label33, 100, 139, tempStr1(2), 377, BigConfig_EXPAIN8)
                SetValue_1_8(Label34, Label36, 149, 188, tempStr1(3), 378, BigConfig_EXPAIN8)
                SetValue_1_8(Label37, Label38, 198, 237, tempStr1(4), 379, BigConfig_EXPAIN8)
                SetValue_1_8(Label39, Label40, 247, 286, tempStr1(5), 380, BigConfig_EXPAIN8)
                SetValue_1_8(Label48, Label44, 296, 335, tempStr1(6), 381, BigConfig_EXPAIN8)
                SetValue_1_8(Label47, Label43, 345, 384, tempStr1(7), 382, BigConfig_EXPAIN8)
            End If
        End If
    End Sub
    Private Sub GetLoadName()
        tempStr1(0) = Label28.Text
        tempStr1(1) = Label31.Text
        tempStr1(2) = Label32.Text
        tempStr1(3) = Label34.Text
        tempStr1(4) = Label37.Text
        tempStr1(5) = Label39.Text
        tempStr1(6) = Label48.Text
        tempStr1(7) = Label47.Text
    End Sub
    Private Sub InitName(ByVal flag As Integer)
        ' Any flag other than 0 or 1 leaves the labels untouched.
        If flag = 0 Or flag = 1 Then
            Label28.Text = tempStr1(0)
            Label31.Text = tempStr1(1)
            Label32.Text = tempStr1(2)
            Label34.Text = tempStr1(3)
            Label37.Text = tempStr1(4)
            Label39.Text = tempStr1(5)
            Label48.Text = tempStr1(6)
            Label47.Text = tempStr1(7)
        End If
    End Sub
    Private Sub InitLabel(ByVal flag As Integer)
        If flag = 0 Or flag = 1 Then
            Label27.Text = "---"
            Label29.Text = "---"
            Label33.Text = "---"
            Label36.Text = "---"
            Label38.Text = "---"
            Label40.Text = "---"
            Label44.Text = "---"
            Label43.Text = "---"
        End If
    End Sub

    ''' <summary>
    ''' Tests bit (Index_Sensor And &amp;HF) of ModValue, so only the low four bits of the index
    ''' choose the bit; for example, Index_Sensor 19 tests bit 3. Readings here are in tenths: raw
    ''' 253 shows 25.3°C, and 32+25.3*1.8=77.54 is formatted with "###" as 78°F.
    ''' </summary>
    Private Sub SetValue_1_8(ByRef LblName As Label, ByRef LblValue As Label, ByVal ModValue As UInt16, ByVal Index_Sensor As UInt16, ByVal Index_MonitorValue As UInt16)
        If ((ModValue >> (Index_Sensor And &HF)) And &H1) = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False
            LblValue.Text = "---"
        Else
            ' The masks reduce the two compared values to 32767 and 32766, which are shown as ++++
            ' and #### instead of a number.
            If RealTimeData(Index_MonitorValue) = (&HFFFF And &H7FFF) Then
                LblValue.Text = "++++°C,++++°F"
            ElseIf RealTimeData(Index_MonitorValue) = (65534 And &H7FFF) Then
                LblValue.Text = "####°C,####°F"
            Else
                LblValue.Text = Cint16(RealTimeData(Index_MonitorValue)) / 10 & "°C," & Format((32 + Cint16(RealTimeData(Index_MonitorValue)) / 10 * (1.8)), "###") & "°F"
            End If
            LblName.Enabled = True
            LblValue.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The name is read from 10 config words starting at Index_Word1 and falls back to InitName
    ''' when that text is empty. The ModValue at SetIndex then chooses between off, temperature,
    ''' pressure and percent display, and any other value shows ****.
    ''' </summary>
    Private Sub SetValue_1_8(ByRef LblName As Label, ByRef LblValue As Label, ByVal SetIndex As UInt16, ByVal Index_Word1 As UInt16, ByVal InitName As String, ByVal Index_MonitorValue As UInt16, ByVal CurBigconfig As BigConfig)
        Dim TextStr As String
        TextStr = stringFromConfig(CurBigconfig, Index_Word1, 10, True)
        If Len(TextStr) = 0 Then
            LblName.Text = InitName
        Else
            LblName.Text = TextStr
        End If
        If CurBigconfig.ConfigList(SetIndex).ModValue = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False
            LblValue.Text = "---"
        Else
            Select Case CurBigconfig.ConfigList(SetIndex).ModValue
                Case 1
                    If RealTimeData(Index_MonitorValue) = (&HFFFF And &H7FFF) Then
                        LblValue.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(Index_MonitorValue) = (65534 And &H7FFF) Then
                        LblValue.Text = "####°C,####°F"
                    Else
                        ' Whole degrees in this branch: raw 25 gives 25°C and 32+25*1.8=77°F.
                        LblValue.Text = (CInt(Cint16(RealTimeData(Index_MonitorValue)))) & "°C," & Format((32 + Cint16(RealTimeData(Index_MonitorValue)) * (1.8)), "###") & "°F"
                    End If
                Case 2
                    If RealTimeData(Index_MonitorValue) = (&HFFFF And &H7FFF) Then
                        LblValue.Text = "++++kPa,++++bar,++++psi"
                    ElseIf RealTimeData(Index_MonitorValue) = (65534 And &H7FFF) Then
                        LblValue.Text = "####kPa,####bar,####psi"
                    Else
                        ' The raw value is kPa; bar divides it by 100 and psi multiplies it by
                        ' 0.145, so 250 shows 250kPa,2.50bar,36.25psi.
                        LblValue.Text = RealTimeData(Index_MonitorValue) & "kPa," & Format(RealTimeData(Index_MonitorValue) / 100, "0.00") & "bar," & Format(RealTimeData(Index_MonitorValue) * 0.145, "0.00") & "psi"
                    End If
                Case 3
                    If RealTimeData(Index_MonitorValue) = (&HFFFF And &H7FFF) Then
                        LblValue.Text = "++++%"
                    ElseIf RealTimeData(Index_MonitorValue) = (65534 And &H7FFF) Then
                        LblValue.Text = "####%"
                    Else
                        LblValue.Text = RealTimeData(Index_MonitorValue) & "%"
                    End If
                Case Else
                    LblValue.Text = "****"
            End Select
            LblName.Enabled = True
            LblValue.Enabled = True
        End If
    End Sub
End Class
