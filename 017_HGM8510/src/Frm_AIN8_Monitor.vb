' Shows live readings for eight analog input channels of an expansion module and refreshes them on
' a timer. On load the form sets a shared read flag and saves the designer text of each name
' label; closing the form clears the flag. Each tick sets the flag again. It then resets every
' channel if communication failed or if the first config entry's ModValue is zero. Otherwise it
' formats each channel from BigConfig_EXPAIN8 and RealTimeData, where the channel's config
' ModValue picks the unit and a zero ModValue greys the channel out.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Public Class Frm_AIN8_Monitor
    ''' <summary>
    ''' Designer texts of the eight name labels. They are saved at load and used as fallback names
    ''' when a channel has no custom name or no data is available.
    ''' </summary>
    Dim tempStr1(0 To 7) As String
    Private Sub Frm_AIN8_Monitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd_Loc.ReadAIN8Config = False
    End Sub

    Private Sub Frm_AIN8_Monitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadModdataCount = 7
        ComCmd_Loc.ReadAIN8Config = True
        ' Must run before the first tick, because it saves the label texts that InitName later
        ' restores.
        GetLoadName()

        Timer1.Enabled = True  '定时更新数据

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Set again on every tick, so the flag stays true while the form is open even if other
        ' code clears it.
        ComCmd_Loc.ReadAIN8Config = True

        If ComData_Err = True Then
            '通信失败
            InitName(0)
            ' Both helpers act only for flag 0 or 1, so both failure cases reset all eight
            ' channels the same way.
            InitLabel(0)
            Exit Sub
        End If

        If BigConfig_EXPAIN8.ConfigList(0).ModValue = 0 Then
            '模块未配置
            InitName(1)
            InitLabel(1)
            ' Greyed out while the module is unconfigured; the next configured tick enables it
            ' again.
            GroupBox1.Enabled = False
            Exit Sub
        End If
        GroupBox1.Enabled = True
        ' Channel n (0 to 7) takes its mode from config entry 2+49n, its custom name from entry
        ' 41+49n onward, and its reading from RealTimeData word 375+n. For example, the fourth
        ' channel uses 149, 188 and 378.
        SetValue_1_8(Label28, Label27, 2, 41, tempStr1(0), 375, BigConfig_EXPAIN8)
        SetValue_1_8(Label31, Label29, 51, 90, tempStr1(1), 376, BigConfig_EXPAIN8)
        SetValue_1_8(Label32, Label33, 100, 139, tempStr1(2), 377, BigConfig_EXPAIN8)
        SetValue_1_8(Label34, Label36, 149, 188, tempStr1(3), 378, BigConfig_EXPAIN8)
        SetValue_1_8(Label37, Label38, 198, 237, tempStr1(4), 379, BigConfig_EXPAIN8)
        SetValue_1_8(Label39, Label40, 247, 286, tempStr1(5), 380, BigConfig_EXPAIN8)
        SetValue_1_8(Label48, Label44, 296, 335, tempStr1(6), 381, BigConfig_EXPAIN8)
        SetValue_1_8(Label47, Label43, 345, 384, tempStr1(7), 382, BigConfig_EXPAIN8)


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
    ''' Variant that enables a channel only when bit (Index_Sensor And 15) of ModValue is set, and
    ''' reads the value as tenths of a degree. For example, raw 253 gives 25.3°C and
    ''' 32+25.3*1.8=77.54, shown as 78°F.
    ''' </summary>
    Private Sub SetValue_1_8(ByRef LblName As Label, ByRef LblValue As Label, ByVal ModValue As UShort, ByVal Index_Sensor As UShort, ByVal Index_MonitorValue As UShort) '传感器类型
        If ((ModValue >> (Index_Sensor And &HF)) And 1) = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False

            LblValue.Text = "---"

        Else
            ' The values 32767 and 32766 are shown as placeholder strings instead of being
            ' converted.
            If (RealTimeData(Index_MonitorValue) = 32767) Then
                LblValue.Text = "++++°C,++++°F"
            ElseIf (RealTimeData(Index_MonitorValue) = 32766) Then
                LblValue.Text = "####°C,####°F"
            Else
                LblValue.Text = Cint16(RealTimeData(Index_MonitorValue)) / 10 & "°C," & Format((32 + Cint16(RealTimeData(Index_MonitorValue)) / 10 * 1.8), "###") & "°F"
            End If
            LblName.Enabled = True
            LblValue.Enabled = True
        End If


    End Sub

    Private Sub SetValue_1_8(ByRef LblName As Label, ByRef LblValue As Label, ByVal SetIndex As UShort, ByVal Index_Word1 As UShort, ByVal InitName As String, ByVal Index_MonitorValue As UShort, ByVal CurBigconfig As BigConfig) '出厂设置值+用户自定义
        Dim tempStr As String
        ' Reads a custom name starting at config entry Index_Word1 with length argument 10; an
        ' empty result falls back to the default name.
        tempStr = stringFromConfig(CurBigconfig, Index_Word1, 10, True)
        If Len(tempStr) = 0 Then
            ' InitName here is the string parameter, which hides the InitName method inside this
            ' procedure.
            LblName.Text = InitName
        Else
            LblName.Text = tempStr
        End If
        If CurBigconfig.ConfigList(SetIndex).ModValue = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False

            LblValue.Text = "---"

        Else
            ' ModValue 1 means whole °C, 2 means kPa and 3 means percent; any other nonzero value
            ' shows ****.
            Select Case CurBigconfig.ConfigList(SetIndex).ModValue
                Case 1
                    If (RealTimeData(Index_MonitorValue) = 32767) Then
                        LblValue.Text = "++++°C,++++°F"
                    ElseIf (RealTimeData(Index_MonitorValue) = 32766) Then
                        LblValue.Text = "####°C,####°F"
                    Else
                        ' For example, raw 25 gives 25°C and 32+25*1.8=77, shown as 77°F.
                        LblValue.Text = CInt(Cint16(RealTimeData(Index_MonitorValue))) & "°C," & Format((32 + Cint16(RealTimeData(Index_MonitorValue)) * 1.8), "###") & "°F"
                    End If
                Case 2
                    If (RealTimeData(Index_MonitorValue) = 32767) Then
                        LblValue.Text = "++++kPa,++++bar,++++psi"
                    ElseIf (RealTimeData(Index_MonitorValue) = 32766) Then
                        LblValue.Text = "####kPa,####bar,####psi"

                    Else
                        ' Uses the raw word without Cint16. For example, 250 gives 250kPa, 2.50bar
                        ' and 36.25psi.
                        LblValue.Text = RealTimeData(Index_MonitorValue) & "kPa," & Format(RealTimeData(Index_MonitorValue) / 100, "0.00") & "bar," & Format(RealTimeData(Index_MonitorValue) * 0.145, "0.00") & "psi"
                    End If
                Case 3
                    If (RealTimeData(Index_MonitorValue) = 32767) Then
                        LblValue.Text = "++++%"
                    ElseIf (RealTimeData(Index_MonitorValue) = 32766) Then
                        LblValue.Text = "####%"
                    Else
                        LblValue.Text = RealTimeData(Index_MonitorValue) & "%"
                    End If
                Case Else
                    LblValue.Text = "****"
            End Select
            ' Enabled again here because an earlier tick may have disabled the pair while its mode
            ' was zero.
            LblName.Enabled = True
            LblValue.Enabled = True
        End If
    End Sub
End Class
