' Displays live run data as a scrolling chart and lets the user save it to a CSV file or load it
' back. Each block of words delivered through Mod_RunData.EventDataAccept is decoded by DoData
' into 14 scaled channels kept in DataList. The newest value of the channel chosen in each of ten
' combo boxes is then appended to the matching chart series. Button2 cycles start, pause and
' resume through playFlag and the shared ReadRunDataFlag, and Button4 stops. Starting from stopped
' and importing both wipe DataList and the series. The isLoad flag keeps the control handlers
' inert until Load has finished wiring the combos, lists and chart.
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports NorleNix.Common
Imports NorleNix.SharedFun

Public Class Frm_RunData
    ''' <summary>
    ''' Set only at the end of Load. Every CheckBox, NumericUpDown and ChangeData handler exits
    ''' while it is False, because setting the combos' SelectedIndex during Load fires their
    ''' handlers early.
    ''' </summary>
    Dim isLoad As Boolean
    Dim FileName As String
    Dim FileLoad As Boolean = False

    Dim MinY As Integer
    Dim MaxY As Integer
    ''' <summary>
    ''' Width of the visible x window in samples (100). Once that many samples are held, DoData
    ''' begins scrolling the bottom axis.
    ''' </summary>
    Dim PageCount As Integer
    Dim DisplayCount As Integer
    ''' <summary>
    ''' Sample position under the mouse at press. OnMouseUp subtracts it to get selCount, the width
    ''' of a drag, which OnZoom compares with 20 to decide whether point marks are shown.
    ''' </summary>
    Dim beginIndex As Integer
    Private selCount As Integer
    ''' <summary>
    ''' Fourteen lists (indices 0 to 13), one per decoded channel. DoData appends to all of them
    ''' together, so they normally share one length, and CSV row i is element i of each.
    ''' </summary>
    Dim DataList(13) As List(Of Double)
    Dim cbos() As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' cbosSelectIndex(i) is the DataList index plotted by series i. DoData reads it to pick which
    ''' channel's newest value goes to each series.
    ''' </summary>
    Dim cbosSelectIndex() As Integer
    ''' <summary>
    ''' X position of the last mouse release. OnUndoZoom scrolls the bottom axis so its minimum
    ''' lands here.
    ''' </summary>
    Dim Max_X As Double
    ''' <summary>
    ''' Counts samples after the window has filled. Every 20th one triggers a scroll check in
    ''' DoData.
    ''' </summary>
    Dim k As Integer



    ''' <summary>
    ''' 窗体关闭时设置参数
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
  
    Private Sub Frm_RunData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the flag and removing the handler stops DoData from being invoked for a closed
        ' form. The handler is added in Load, so each opening pairs with one removal.
        ReadRunDataFlag = False

        RemoveHandler Mod_RunData.EventDataAccept, AddressOf DoData
    End Sub
    ''' <summary>
    ''' 窗体加载设置参数
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_ReadLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PageCount = 100
        ' The ten combos map one to one onto chart series 0 to 9 by array position. The CheckBox
        ' and ComboBox handlers use the same positions.
        cbos = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10}
       
        AddHandler Mod_RunData.EventDataAccept, AddressOf DoData
        ReDim cbosSelectIndex(cbos.Length - 1)
        For i As Integer = 0 To cbos.Length - 1
            ' Each combo is given the channel names in all three languages. Setting SelectedIndex
            ' = i fires that combo's SelectedIndexChanged handler, which sets the series title but
            ' returns from ChangeData because isLoad is still False.
            AddComboItem(cbos(i), Mod_RunData.RunDataStr_C, Mod_RunData.RunDataStr_TW, Mod_RunData.RunDataStr_E)
            cbos(i).SelectedIndex = i
            cbosSelectIndex(i) = i
        Next
        ' DataList has 14 slots but there are only 10 combos, so channels 10 to 13 are plotted
        ' only if a combo is switched to them.
        For i As Integer = 0 To DataList.Length - 1
            DataList(i) = New List(Of Double)
        Next
        Linguister()
      

        ' Series 0 is made active and the rest inactive, so only the first channel is drawn at
        ' start. The CheckBox handlers switch series on and off later.
        AxTChart1.Series(0).Active = True
        AxTChart1.Series(0).Marks.Visible = False
        AxTChart1.Series(0).Clear()
        For i As Integer = 1 To AxTChart1.SeriesCount - 1
            AxTChart1.Series(i).Active = False
            AxTChart1.Series(i).Marks.Visible = False
            AxTChart1.Series(i).Clear()
        Next

        ' Default y range is 0 to 300 and the x window is 0 to PageCount. The NumericUpDown
        ' handlers later replace the y range.
        AxTChart1.Axis.Left.SetMinMax(0, 300)
        AxTChart1.Axis.Bottom.SetMinMax(0, PageCount)
        AxTChart1.Legend.Visible = True
        ' Set last so the handlers fired during the setup above do nothing.
        isLoad = True
    End Sub
    ''' <summary>
    ''' Decodes one block, which must hold at least 23 words. Words 0 and 2 go through Cint16 and
    ''' words 1 and 3 are used as unsigned values. Word pairs (5,4) through (21,20) are merged by
    ''' CU16toInt32 with the odd word passed first. Word 22 is scaled by 1/100 instead of 1/10. For
    ''' example, a raw 1234 in word 1 is stored as 123.4.
    ''' </summary>
    Private Sub DoData(ByVal _tpData() As UInt16)
        DataList(0).Add(Cint16(_tpData(0)) / 10)
        DataList(1).Add((_tpData(1)) / 10)
        DataList(2).Add(Cint16(_tpData(2)) / 10)
        DataList(3).Add((_tpData(3)) / 10)
        DataList(4).Add((CU16toInt32(_tpData(5), _tpData(4), True, -1)) / 10)
        DataList(5).Add((CU16toInt32(_tpData(7), _tpData(6), True, -1)) / 10)
        DataList(6).Add((CU16toInt32(_tpData(9), _tpData(8), True, -1)) / 10)
        DataList(7).Add((CU16toInt32(_tpData(11), _tpData(10), True, -1)) / 10)
        DataList(8).Add((CU16toInt32(_tpData(13), _tpData(12), True, -1)) / 10)
        DataList(9).Add((CU16toInt32(_tpData(15), _tpData(14), True, -1)) / 10)
        DataList(10).Add((CU16toInt32(_tpData(17), _tpData(16), True, -1)) / 10)
        DataList(11).Add((CU16toInt32(_tpData(19), _tpData(18), True, -1)) / 10)
        DataList(12).Add((CU16toInt32(_tpData(21), _tpData(20), True, -1)) / 10)
        DataList(13).Add((_tpData(22)) / 100)

        ' Example with PageCount 100 and the axis at 0 to 100: k reaches 20 at the 119th sample,
        ' and 119 > 90, so the axis scrolls by 20 to 20..120. The next scroll comes at sample 139
        ' (139 > 110), which keeps the newest points inside the window.
        If DataList(0).Count >= PageCount Then
            k += 1
            If k >= 20 Then
                k = 0
                If DataList(0).Count > AxTChart1.Axis.Bottom.Maximum - 10 Then
                    AxTChart1.Axis.Bottom.Scroll(20, False)
                End If
            End If
        End If
        ' Each series receives only the newest value of its chosen channel. The full history is
        ' redrawn only by ChangeData or an import.
        For i As Integer = 0 To AxTChart1.SeriesCount - 1
            AxTChart1.Series(i).Add(DataList(cbosSelectIndex(i))(DataList(cbosSelectIndex(i)).Count - 1), "", 255)
        Next
        ' Past two million samples per channel, acquisition is stopped through the Stop handler,
        ' which bounds the memory held by the lists.
        If DataList(0).Count > 2000000 Then
            Call Button4_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Sets captions from the global Language. Any value other than the two Chinese variants falls
    ''' back to English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese_S Then
            Me.Button2.Text = "开始"
            Me.Button4.Text = "停止"
            Me.Button5.Text = "保存数据"
            Me.Button7.Text = " 导入数据"

            Me.GroupBox2.Text = "Y轴范围"
        ElseIf Language = _Language.Chinese_T Then
            Me.Button2.Text = "開始"
            Me.Button4.Text = "停止"
            Me.Button5.Text = "保存數據"
            Me.Button7.Text = " 導入數據"


            Me.GroupBox2.Text = "Y軸範圍"
        Else
            Me.Button2.Text = "Start"
            Me.Button4.Text = "Stop"
            Me.Button5.Text = "Save"
            Me.Button7.Text = "Open"

            Me.GroupBox2.Text = "Y-axis Range"
        End If

    End Sub
#Region "数据"

    '停止
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Stop returns playFlag to 0, so the next Button2 click starts fresh and clears all data.
        ' Import is re-enabled only here, not on pause.
        ReadRunDataFlag = False
        Button2.Text = Info(ParaSet_PCC95.info_Text.开始)
        Button2.Image = My.Resources.play_green
        playFlag = 0
        Button7.Enabled = True
    End Sub

    '开始
    Dim playFlag As Short
    ''' <summary>
    ''' playFlag is a three-state cycle: 0 stopped, 1 running, 2 paused. From 0, a click clears
    ''' every series and list and resets the view before enabling reading. From 1 it pauses. From 2
    ''' it resumes without clearing, so a paused run keeps its data.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If playFlag = 0 Then
            ReadRunDataFlag = True
            playFlag = 1
            Button2.Text = Info(ParaSet_PCC95.info_Text.暂停)
            Button2.Image = My.Resources.pause_18px
            Button7.Enabled = False
            For i As Integer = 0 To AxTChart1.SeriesCount - 1
                AxTChart1.Series(i).Clear()
            Next

            For i As Integer = 0 To DataList.Length - 1
                DataList(i).Clear()
            Next

            ' Undo any zoom, then scroll the bottom axis back by its current minimum so the window
            ' starts again at 0.
            AxTChart1.Zoom.Undo()
            AxTChart1.Axis.Bottom.Scroll(-AxTChart1.Axis.Bottom.Minimum, False)

        ElseIf playFlag = 1 Then
            ReadRunDataFlag = False
            Button2.Text = Info(ParaSet_PCC95.info_Text.继续)
            Button2.Image = My.Resources.play_resume
            playFlag = 2
        Else
            ReadRunDataFlag = True
            Button2.Text = Info(ParaSet_PCC95.info_Text.暂停)
            Button2.Image = My.Resources.pause_18px
            playFlag = 1
        End If
    End Sub


#End Region



    ''' <summary>
    ''' Each checkbox shows or hides its series and enables or locks its combo. Before Load finishes
    ''' it does nothing.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox1.Enabled = CheckBox1.Checked
        AxTChart1.Series(0).Active = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox2.Enabled = CheckBox2.Checked
        AxTChart1.Series(1).Active = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox3.Enabled = CheckBox3.Checked
        AxTChart1.Series(2).Active = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox4.Enabled = CheckBox4.Checked
        AxTChart1.Series(3).Active = CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox5.Enabled = CheckBox5.Checked
        AxTChart1.Series(4).Active = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox6.Enabled = CheckBox6.Checked
        AxTChart1.Series(5).Active = CheckBox6.Checked
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox7.Enabled = CheckBox7.Checked
        AxTChart1.Series(6).Active = CheckBox7.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox8.Enabled = CheckBox8.Checked
        AxTChart1.Series(7).Active = CheckBox8.Checked
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox9.Enabled = CheckBox9.Checked
        AxTChart1.Series(8).Active = CheckBox9.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If isLoad = False Then Exit Sub
        ComboBox10.Enabled = CheckBox10.Checked
        AxTChart1.Series(9).Active = CheckBox10.Checked
    End Sub

    ''' <summary>
    ''' Both spin boxes rebuild the y range from the two values, with NumericUpDown1 as minimum and
    ''' NumericUpDown2 as maximum, so changing either one keeps the other in effect.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If isLoad = False Then Exit Sub
        AxTChart1.Axis.Left.SetMinMax(Convert.ToDouble(NumericUpDown1.Value), Convert.ToDouble(NumericUpDown2.Value))
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If isLoad = False Then Exit Sub
        AxTChart1.Axis.Left.SetMinMax(Convert.ToDouble(NumericUpDown1.Value), Convert.ToDouble(NumericUpDown2.Value))
    End Sub

    ''' <summary>
    ''' Each combo renames its series to the chosen channel's text and passes the channel to
    ''' ChangeData. The title is set even during Load.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        AxTChart1.Series(0).Title = sender.Text
        Call ChangeData(0, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        AxTChart1.Series(1).Title = sender.Text
        Call ChangeData(1, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        AxTChart1.Series(2).Title = sender.Text
        Call ChangeData(2, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        AxTChart1.Series(3).Title = sender.Text
        Call ChangeData(3, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        AxTChart1.Series(4).Title = sender.Text
        Call ChangeData(4, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        AxTChart1.Series(5).Title = sender.Text
        Call ChangeData(5, sender.SelectedIndex)
    End Sub
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        AxTChart1.Series(6).Title = sender.Text
        Call ChangeData(6, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        AxTChart1.Series(7).Title = (sender.Text)
        Call ChangeData(7, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        AxTChart1.Series(8).Title = (sender.Text)
        Call ChangeData(8, sender.SelectedIndex)
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        AxTChart1.Series(9).Title = (sender.Text)
        Call ChangeData(9, sender.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Records the new channel for the series, then replaces its points with the whole stored
    ''' history of that channel via AddArray. This makes a switch take effect at once rather than
    ''' only for later samples. The redraw is skipped while the list at the series' own index is
    ''' empty.
    ''' </summary>
    Private Sub ChangeData(ByVal index As Integer, ByVal SelectedIndex As Integer)
        If isLoad = False Then Exit Sub
        cbosSelectIndex(index) = SelectedIndex
        If DataList(index).Count > 0 Then
            AxTChart1.Series(index).Clear()
            AxTChart1.Series(index).AddArray(DataList(SelectedIndex).Count, DataList(SelectedIndex).ToArray, System.Reflection.Missing.Value)
        End If


    End Sub

    ''' <summary>
    ''' After a zoom is undone, marks are hidden again and the bottom axis is scrolled so its
    ''' minimum moves to Max_X, the x where the last drag ended.
    ''' </summary>
    Private Sub AxTChart1_OnUndoZoom(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTChart1.OnUndoZoom
        For i As Integer = 0 To AxTChart1.SeriesCount - 1
            AxTChart1.Series(i).Marks.Visible = False
        Next
        AxTChart1.Axis.Bottom.Scroll(Max_X - AxTChart1.Axis.Bottom.Minimum, False)
    End Sub

    ''' <summary>
    ''' Marks are shown only for narrow selections, meaning a drag spanning fewer than 20 samples; a
    ''' drag from 40 to 55 gives 15. A right-to-left drag yields a negative count, which also
    ''' passes.
    ''' </summary>
    Private Sub AxTChart1_OnZoom(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTChart1.OnZoom
        If selCount < 20 Then
            For i As Integer = 0 To AxTChart1.SeriesCount - 1
                AxTChart1.Series(i).Marks.Visible = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' CalcPosPoint turns the pixel x into an axis value, which is converted to an Integer here.
    ''' </summary>
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        Dim eValue As Integer = AxTChart1.Axis.Bottom.CalcPosPoint(e.x)
        beginIndex = eValue
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        selCount = CInt(AxTChart1.Axis.Bottom.CalcPosPoint(e.x)) - beginIndex
        Max_X = AxTChart1.Axis.Bottom.CalcPosPoint(e.x)
    End Sub


    ''' <summary>
    ''' Writes a CSV with a header of channel names in the current language, then one row per sample
    ''' with all 14 channels in DataList order. The row count follows DataList(0). Numbers use the
    ''' default string conversion, so the decimal separator follows the current culture. An existing
    ''' file is overwritten, and any exception shows a generic error message.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Using mySave As New SaveFileDialog()
                mySave.FileName = ""
                mySave.Filter = "File|*.CSV"
                If mySave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Using file_writer As New StreamWriter(mySave.FileName, False, System.Text.Encoding.UTF8)
                        Dim oneLine As String = ""
                        Dim tpTile As String()
                        If Language = _Language.Chinese_S Then
                            tpTile = Mod_RunData.RunDataStr_C
                        ElseIf Language = _Language.Chinese_T Then
                            tpTile = Mod_RunData.RunDataStr_TW
                        Else
                            tpTile = Mod_RunData.RunDataStr_E
                        End If
                        For i As Integer = 0 To tpTile.Length - 1
                            If i = 0 Then
                                oneLine = tpTile(i)
                            Else
                                oneLine = oneLine & "," & tpTile(i)
                            End If
                        Next
                        file_writer.WriteLine(oneLine)

                        ' Row i takes element i of every list, so all lists must be at least as
                        ' long as DataList(0).
                        If DataList(0).Count > 0 Then
                            For i As Integer = 0 To DataList(0).Count - 1
                                For j As Integer = 0 To DataList.Length - 1
                                    If j = 0 Then
                                        oneLine = DataList(j)(i)
                                    Else
                                        oneLine = oneLine & "," & DataList(j)(i)
                                    End If
                                Next
                                file_writer.WriteLine(oneLine)
                            Next
                        End If


                        MsgBox(Info(ParaSet_PCC95.info_Text.文件保存成功), MsgBoxStyle.Information, Info(ParaSet_PCC95.info_Text.提示))
                    End Using
                End If
            End Using
        Catch ex As Exception
            MsgBox(Info(ParaSet_PCC95.info_Text.错误), MsgBoxStyle.Information, Info(ParaSet_PCC95.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Loads a CSV in the layout Button5 writes. It wipes the lists and series, resets the view and
    ''' skips the header line. Each comma-separated field is then appended to the list at its column
    ''' position, converted implicitly to Double. Series are filled only after the whole file is
    ''' read, so an error midway leaves the lists partly filled and the chart empty. Such an error
    ''' can be a non-numeric field or more than 14 columns.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            Using myOpen As New OpenFileDialog()
                myOpen.FileName = ""
                myOpen.Filter = "File(.CSV)|*.CSV"

                If myOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    For i As Integer = 0 To AxTChart1.SeriesCount - 1
                        AxTChart1.Series(i).Clear()
                    Next

                    For i As Integer = 0 To DataList.Length - 1
                        DataList(i).Clear()
                    Next

                    AxTChart1.Zoom.Undo()
                    AxTChart1.Axis.Bottom.Scroll(-AxTChart1.Axis.Bottom.Minimum, False)

                    Using file_reader As New StreamReader(myOpen.FileName)
                        Dim oneLine As String
                        ' The first line is the header and is discarded.
                        oneLine = file_reader.ReadLine

                        Do
                            oneLine = file_reader.ReadLine
                            If oneLine Is Nothing Then Exit Do

                            Dim singleValues() As String = oneLine.Split(New [Char]() {","c})
                            For i As Integer = 0 To singleValues.Length - 1
                                DataList(i).Add(singleValues(i))
                            Next
                        Loop
                        ' Here the channel is read straight from each combo's SelectedIndex rather
                        ' than from cbosSelectIndex. Once Load is done, ChangeData keeps the two
                        ' in step.
                        For i As Integer = 0 To cbos.Length - 1
                            AxTChart1.Series(i).AddArray(DataList(cbos(i).SelectedIndex).Count, DataList(cbos(i).SelectedIndex).ToArray, System.Reflection.Missing.Value)
                        Next
                    End Using
                End If
            End Using
        Catch ex As Exception
            MsgBox(Info(ParaSet_PCC95.info_Text.错误), MsgBoxStyle.Information, Info(ParaSet_PCC95.info_Text.提示))
        End Try


    End Sub

End Class
