' Shows one card per generator set, built from the 15-word records in MultiGenSetData. Loading the
' form sets ReadMultiGenSet and starts Timer1, and closing the form clears that flag. On each tick
' the form sets the flag again, disables the panel on a communication error, and removes every
' card when the first word is zero. Otherwise it adds or removes cards to match the record count,
' then decodes each record into labels and images.
Imports NorleNix.SharedFun

Public Class Frm_MutiGenSet

    Private Sub Frm_MutiGenSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flag that Load and every tick set, so it stays set only while this form is
        ' open.
        Define_8510.ComCmd_Loc.ReadMultiGenSet = False
    End Sub

    Private Sub Frm_MutiGenSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        Define_8510.ComCmd_Loc.ReadMultiGenSet = True
        ' Fills the cards at once instead of waiting one timer interval.
        Call Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Define_8510.ComCmd_Loc.ReadMultiGenSet = True
        ' On error the cards keep their last values; only the panel is disabled.
        If NorleNix.Common.ComData_Err Then
            FlowLayoutPanel1.Enabled = False
            Exit Sub
        Else
            FlowLayoutPanel1.Enabled = True
        End If
        If MultiGenSetData(0) = 0 Then
            ' Controls.Clear removes the cards without disposing them, so they are copied out
            ' first and disposed afterwards.
            Dim oldCards(FlowLayoutPanel1.Controls.Count - 1) As Control
            FlowLayoutPanel1.Controls.CopyTo(oldCards, 0)
            FlowLayoutPanel1.Controls.Clear()
            For Each ctl As Control In oldCards
                ctl.Dispose()
            Next
            Exit Sub
        End If

        Dim i, iTmp As Int32
        ' Word 0 is skipped, so a length of 46 gives N = (46-1)\15 = 3 records.
        Dim N As Int32 = (MultiGenSetData.Length - 1) \ 15
        Dim uc_Temp As UC_MutiGenSet_

        If N < FlowLayoutPanel1.Controls.Count Then
            ' VB evaluates the bounds once, so this removes Count-N cards, always taking the last
            ' one.
            For i = N To FlowLayoutPanel1.Controls.Count - 1
                Dim lastCard As Control = FlowLayoutPanel1.Controls(FlowLayoutPanel1.Controls.Count - 1)
                FlowLayoutPanel1.Controls.Remove(lastCard)
                lastCard.Dispose()
            Next
        ElseIf N > FlowLayoutPanel1.Controls.Count Then
            For i = 0 To N - FlowLayoutPanel1.Controls.Count - 1
                Dim c As New UC_MutiGenSet_
                FlowLayoutPanel1.Controls.Add(c)
            Next
        End If


        For i = 0 To N - 1
            uc_Temp = DirectCast(FlowLayoutPanel1.Controls(i), UC_MutiGenSet_)
            ' Record i starts at word i*15+1: its low byte goes to lblID and its high byte to
            ' lblYxj, so 0x0302 shows 2 and 3.
            uc_Temp.lblID.Text = CStr(MultiGenSetData(i * 15 + 0 + 1) And 255)
            uc_Temp.lblYxj.Text = CStr(MultiGenSetData(i * 15 + 0 + 1) >> 8)

            ' Bits 2, 3 and 4 are tested in that order, and the first set bit picks the mode text;
            ' if none is set, entry 3 is used.
            iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 2 And 1
            If iTmp = 1 Then
                uc_Temp.lblMode.Text = GetLanString(0, MutiMode_C, Mute_Item_TW, MutiMode_E)
            Else
                iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 3 And 1
                If iTmp = 1 Then
                    uc_Temp.lblMode.Text = GetLanString(1, MutiMode_C, Mute_Item_TW, MutiMode_E)
                Else
                    iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 4 And 1
                    If iTmp = 1 Then
                        uc_Temp.lblMode.Text = GetLanString(2, MutiMode_C, Mute_Item_TW, MutiMode_E)
                    Else
                        uc_Temp.lblMode.Text = GetLanString(3, MutiMode_C, Mute_Item_TW, MutiMode_E)
                    End If
                End If
            End If

            iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 3 And 1
            If iTmp = 1 Then
                ' Bits 8-11 index AutoMode_C, so 0x0508 gives index 5; an index past the table
                ' shows the error text.
                iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 8 And 15
                If iTmp > AutoMode_C.Length - 1 Then
                    uc_Temp.lblDdMode.Text = "** Error **"
                Else
                    uc_Temp.lblDdMode.Text = GetLanString(CUShort(iTmp), AutoMode_C, AutoMode_TW, AutoMode_E)
                End If
            Else
                uc_Temp.lblDdMode.Text = "-"
            End If


            iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 0 And 1
            If iTmp = 1 Then
                uc_Temp.picCloseStatus.Image = My.Resources.开关_合
            Else
                uc_Temp.picCloseStatus.Image = My.Resources.开关_断
            End If
            iTmp = MultiGenSetData(i * 15 + 1 + 1) >> 1 And 1
            If iTmp = 1 Then
                uc_Temp.picAlarmStatus.Image = My.Resources.LED亮
            Else
                uc_Temp.picAlarmStatus.Image = My.Resources.Green_Ulight
            End If

            ' The higher-offset word of each pair is passed first, and the result is divided by
            ' 10, so 1234 shows "123.4kW".
            uc_Temp.lblkW.Text = Format(CU16toInt32(MultiGenSetData(i * 15 + 3 + 1), MultiGenSetData(i * 15 + 2 + 1), True, -1) / 10, "0.0") & "kW"
            uc_Temp.lblkvar.Text = Format(CU16toInt32(MultiGenSetData(i * 15 + 5 + 1), MultiGenSetData(i * 15 + 4 + 1), True, -1) / 10, "0.0") & "kvar"
            uc_Temp.lblVolt.Text = Format(CU16toInt32(MultiGenSetData(i * 15 + 7 + 1), MultiGenSetData(i * 15 + 6 + 1), True, -1) / 10, "0.0") & "V"
            uc_Temp.lblHz.Text = GetMonitorValue(MultiGenSetData(i * 15 + 8 + 1), 2, False) & "Hz"

        Next

    End Sub

End Class
