' Builds the live alarm panel of this form from polled device data. AlarmsDisplay reads alarm bits
' from Common.BitDataN, BitDataV92 and RealTimeData2, looks up a name for each set bit, and sorts
' the names into five severity rows of a local table. Rows 0 to 4 feed ListBox1 to ListBox5 under
' the headings Label43 to Label47: shutdown, trip and stop, trip, warning and indication.
' ActionStr keeps the previous call's table, so a list is rebuilt only when its contents change,
' and each call also flips the colours of every visible heading so that repeated calls make them
' flash. When either communication error flag is set, every list and heading is hidden instead and
' ActionStr is left as it was.
Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds the table from the previous call, with the row as the category and the column as the
    ''' slot. It is compared with the new table to decide which lists to rebuild, and it is replaced
    ''' only by calls that see no communication error.
    ''' </summary>
    Public ActionStr(5, 50) As String
    Public Sub AlarmsDisplay()

        ' Working table for this pass: the row is the category returned by ActionType, and the
        ' column is the order in which the bit was found. j holds how many names each row has so
        ' far, which is also the row's next free column.
        Dim a(5, 50) As String
        Dim j(5) As Byte
        Dim i As Integer

        ' Holds alarm names indexed from zero and taken from GetActionName starting at 16, so bit
        ' i gets name 16 + i. Its 816 entries reach index 815, the highest bit any scan below
        ' reads.
        Dim ActionName_SIC(815) As String

        ' Either error flag hides the whole panel, but the list items and ActionStr are kept.
        ' After recovery, only the rows that changed are rebuilt.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False

            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False

        Else

            For i = 0 To UBound(ActionName_SIC)
                ActionName_SIC(i) = GetActionName(16 + i)
            Next


            ' Bits 0 to 543 are scanned whatever the device. Bit i is read from word i \ 16 + 1 at
            ' position i Mod 16, so i = 37 is word 3, bit 5, and its name lands in the row
            ' ActionType(37) picks.
            For i = 0 To 543
                If Common.BitDataN(i \ 16 + 1, i Mod 16) Then
                    a(ActionType(i), j(ActionType(i))) = ActionName_SIC(i)
                    j(ActionType(i)) += 1
                End If
            Next
            ' For two values of RealTimeData(170), with RealTimeData(171) at least &H2F, bits
            ' &H2F0 to &H31F (752 to 799) are also scanned with the same word and bit mapping.
            If RealTimeData(170) = &H245F Or RealTimeData(170) = &H2469 Then
                If RealTimeData(171) >= &H2F Then
                    For i = &H2F0 To &H31F
                        If Common.BitDataN(i \ 16 + 1, i Mod 16) Then
                            a(ActionType(i), j(ActionType(i))) = ActionName_SIC(i)
                            j(ActionType(i)) += 1
                        End If
                    Next
                End If
            End If

            ' For two other values of RealTimeData(170), the extra scan runs on to &H32F (815),
            ' the last index ActionName_SIC holds, once RealTimeData(171) is at least &H34.
            If RealTimeData(170) = &H253A Or RealTimeData(170) = &H2544 Then
                If RealTimeData(171) >= &H34 Then
                    For i = &H2F0 To &H32F
                        If Common.BitDataN(i \ 16 + 1, i Mod 16) Then
                            a(ActionType(i), j(ActionType(i))) = ActionName_SIC(i)
                            j(ActionType(i)) += 1
                        End If
                    Next
                End If
            End If

            ' Bits of BitDataV92(0) always go to the warning row 3. Bits 0 to 6 need
            ' RealTimeData(171) of at least &H5C, and bits 7 and 8 need at least &H62. Each bit
            ' number picks its text from the three language tables through GetLanString.
            If RealTimeData(170) = &H2526 Or RealTimeData(170) = &H2530 _
                Or RealTimeData(170) = &H253A Or RealTimeData(170) = &H2544 Then
                If RealTimeData(171) >= &H5C Then
                    For ii As Integer = 0 To 6
                        If ((BitDataV92(0) >> ii) And &H1&) = 1 Then
                            a(3, j(3)) = NorleNix.SharedFun. _
                                GetLanString(ii, ParaSet.NewAlarmV92_C, ParaSet.NewAlarmV92_TW, ParaSet.NewAlarmV92_E)
                            j(3) += 1
                        End If
                    Next
                End If
                If RealTimeData(171) >= &H62 Then
                    For ii As Integer = 7 To 8
                        If ((BitDataV92(0) >> ii) And &H1&) = 1 Then
                            a(3, j(3)) = NorleNix.SharedFun. _
                                GetLanString(ii, ParaSet.NewAlarmV92_C, ParaSet.NewAlarmV92_TW, ParaSet.NewAlarmV92_E)
                            j(3) += 1
                        End If
                    Next
                End If
            End If
            If RealTimeData(170) = &H245F Or RealTimeData(170) = &H2469 Then
                ' Each listed word of RealTimeData2 gives 16 flags, named by GetActionName_MIO14
                ' at word * 16 + bit, so word 4 bit 3 reads name 67. The word fixes the row: 0 and
                ' 1 warning, 4 and 5 shutdown, 8 trip and stop, 11 trip, 14 indication.
                Dim MIO14_X As Integer = 0, MIO14_Y As Integer = 0
                If RealTimeData(171) >= &H54 Then
                    '警告
                    For MIO14_X = 0 To 1
                        For MIO14_Y = 0 To 15
                            ' Shift binds tighter than And, so this tests bit MIO14_Y of the word,
                            ' and any nonzero result counts as true.
                            If RealTimeData2(MIO14_X) >> MIO14_Y And 1 Then
                                a(3, j(3)) = GetActionName_MIO14(MIO14_X * 16 + MIO14_Y)
                                j(3) += 1
                            End If
                        Next
                    Next
                    'Shutdown
                    For MIO14_X = 4 To 5
                        For MIO14_Y = 0 To 15
                            If RealTimeData2(MIO14_X) >> MIO14_Y And 1 Then
                                a(0, j(0)) = GetActionName_MIO14(MIO14_X * 16 + MIO14_Y)
                                j(0) += 1
                            End If
                        Next
                    Next
                    'Trip&Stop
                    MIO14_X = 8
                    For MIO14_Y = 0 To 15
                        If RealTimeData2(MIO14_X) >> MIO14_Y And 1 Then
                            a(1, j(1)) = GetActionName_MIO14(MIO14_X * 16 + MIO14_Y)
                            j(1) += 1
                        End If
                    Next
                    'Trip
                    MIO14_X = 11
                    For MIO14_Y = 0 To 15
                        If RealTimeData2(MIO14_X) >> MIO14_Y And 1 Then
                            a(2, j(2)) = GetActionName_MIO14(MIO14_X * 16 + MIO14_Y)
                            j(2) += 1
                        End If
                    Next
                    'Indication
                    MIO14_X = 14
                    For MIO14_Y = 0 To 15
                        If RealTimeData2(MIO14_X) >> MIO14_Y And 1 Then
                            a(4, j(4)) = GetActionName_MIO14(MIO14_X * 16 + MIO14_Y)
                            j(4) += 1
                        End If
                    Next
                End If
            End If

            ' The list is cleared and refilled only when a slot differs from the previous pass, so
            ' an unchanged list is not rebuilt on every call. Every slot, 0 to 50, is compared.
            For i = 0 To 50
                ' VB string comparison treats Nothing and an empty string as equal, so slots
                ' unused in both tables never trigger a rebuild.
                If ActionStr(0, i) <> a(0, i) Then
                    ListBox1.Items.Clear()
                    ' Only the first j(0) slots are added. When j(0) is 0 the loop does not run
                    ' and the list stays empty, which later hides its heading.
                    For l As UInt16 = 1 To j(0)
                        ListBox1.Items.Add(a(0, l - 1))
                    Next
                    Exit For
                End If
            Next

            For i = 0 To 50
                If ActionStr(1, i) <> a(1, i) Then
                    ListBox2.Items.Clear()
                    For l As UInt16 = 1 To j(1)
                        ListBox2.Items.Add(a(1, l - 1))
                    Next
                    Exit For
                End If
            Next

            For i = 0 To 50
                If ActionStr(2, i) <> a(2, i) Then
                    ListBox3.Items.Clear()
                    For l As UInt16 = 1 To j(2)
                        ListBox3.Items.Add(a(2, l - 1))
                    Next
                    Exit For
                End If
            Next

            For i = 0 To 50
                If ActionStr(3, i) <> a(3, i) Then
                    ListBox4.Items.Clear()
                    For l As UInt16 = 1 To j(3)
                        ListBox4.Items.Add(a(3, l - 1))
                    Next
                    Exit For
                End If
            Next

            For i = 0 To 50
                If ActionStr(4, i) <> a(4, i) Then
                    ListBox5.Items.Clear()
                    For l As UInt16 = 1 To j(4)
                        ListBox5.Items.Add(a(4, l - 1))
                    Next
                    Exit For
                End If
            Next

            ' Keeps this pass's table for the next comparison. a is declared anew on each call, so
            ' the kept table is not written to afterwards.
            ActionStr = a
            ' An empty list hides both itself and its heading. Otherwise the heading shows the
            ' category in the language chosen by InitValue(1) (0 simplified Chinese, 2 traditional
            ' Chinese, 1 English) with the item count, so three shutdown alarms in English read
            ' Shutdown (3). Any other InitValue(1) value leaves the previous text in place.
            If ListBox1.Items.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label43.Text = "停机报警" & " (" & (ListBox1.Items.Count) & ")"
                ElseIf InitValue(1) = 2 Then
                    Label43.Text = "停機報警" & " (" & (ListBox1.Items.Count) & ")"
                ElseIf InitValue(1) = 1 Then
                    Label43.Text = "Shutdown" & " (" & (ListBox1.Items.Count) & ")"
                End If
                Label43.Visible = True
                ' Swapping red and white on each call makes the heading flash at the rate
                ' AlarmsDisplay is called. The other headings do the same with their own colour.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If
                ListBox1.Visible = True
            End If


            If ListBox2.Items.Count = 0 Then
                Label44.Visible = False
                ListBox2.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label44.Text = "跳闸停机" & " (" & (ListBox2.Items.Count) & ")"
                ElseIf InitValue(1) = 2 Then
                    Label44.Text = "跳閘停機" & " (" & (ListBox2.Items.Count) & ")"
                ElseIf InitValue(1) = 1 Then
                    ' A Label treats a single & as a mnemonic marker, so the doubled && displays
                    ' as Trip&Stop.
                    Label44.Text = "Trip&&Stop" & " (" & (ListBox2.Items.Count) & ")"
                End If
                Label44.Visible = True
                If Label44.BackColor = Color.Purple Then
                    Label44.BackColor = Color.White
                    Label44.ForeColor = Color.Purple
                Else
                    Label44.BackColor = Color.Purple
                    Label44.ForeColor = Color.White
                End If
                ListBox2.Visible = True
            End If

            If ListBox3.Items.Count = 0 Then
                Label45.Visible = False
                ListBox3.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label45.Text = "分闸报警" & " (" & (ListBox3.Items.Count) & ")"
                ElseIf InitValue(1) = 2 Then
                    Label45.Text = "分閘報警" & " (" & (ListBox3.Items.Count) & ")"
                ElseIf InitValue(1) = 1 Then
                    Label45.Text = "Trip" & " (" & (ListBox3.Items.Count) & ")"
                End If
                Label45.Visible = True
                If Label45.BackColor = Color.Olive Then
                    Label45.BackColor = Color.White
                    Label45.ForeColor = Color.Olive
                Else
                    Label45.BackColor = Color.Olive
                    Label45.ForeColor = Color.White
                End If
                ListBox3.Visible = True
            End If
            ' The warning list also collects the BitDataV92 and RealTimeData2 warnings added to
            ' row 3 above, so its count can exceed the ActionType matches.
            If ListBox4.Items.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label46.Text = "警告" & " (" & (ListBox4.Items.Count) & ")"
                ElseIf InitValue(1) = 2 Then
                    Label46.Text = "警告" & " (" & (ListBox4.Items.Count) & ")"
                ElseIf InitValue(1) = 1 Then
                    Label46.Text = "Warn" & " (" & (ListBox4.Items.Count) & ")"
                End If
                Label46.Visible = True
                ' Unlike the other headings, the warning heading keeps black text in both states,
                ' so only its background alternates between yellow and white.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If
                ListBox4.Visible = True
            End If
            If ListBox5.Items.Count = 0 Then
                Label47.Visible = False
                ListBox5.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label47.Text = "指示" & " (" & (ListBox5.Items.Count) & ")"
                ElseIf InitValue(1) = 2 Then
                    Label47.Text = "指示" & " (" & (ListBox5.Items.Count) & ")"
                ElseIf InitValue(1) = 1 Then
                    Label47.Text = "Indication" & " (" & (ListBox5.Items.Count) & ")"
                End If
                Label47.Visible = True
                If Label47.BackColor = Color.LimeGreen Then
                    Label47.BackColor = Color.White
                    Label47.ForeColor = Color.LimeGreen
                Else
                    Label47.BackColor = Color.LimeGreen
                    Label47.ForeColor = Color.White
                End If
                ListBox5.Visible = True
            End If
        End If

    End Sub

End Class
