' Shows the device's event log in a grid, lets the user request a fresh read or a clear, and
' exports the grid to a fixed-width text file. The buttons do not talk to the device; they only
' set ComCmd flags. When Common_8510 raises ReadOverEvent or Clear_Event, the handlers wired in
' Load (ReadLog and ClearDatagridView) update the grid. ReadLog copies rows from the shared
' EventRecord array. A timer keeps Panel1 enabled only while ComData_Err is false.
Imports NorleNix
Public Class Frm_Event
    ''' <summary>
    ''' Translated group box caption, captured after Linguister runs; ReadLog and ClearDatagridView
    ''' restore it before any record count is appended.
    ''' </summary>
    Private strName As String

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    '点击“读记录”按钮
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Empties rows left from an earlier read, so the grid stays blank until ReadLog fills it
        ' again.
        If DataGridView1.RowCount >= 1 Or DataGridView1.RowCount >= 2 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        ' Disabled until ReadLog re-enables it, so a second read cannot be requested while one is
        ' pending.
        Button1.Enabled = False
        ComCmd.ReadEventLog = True
        Common.ProgressBar.Visible = True
        Common.ProgressBar.Value = 10
    End Sub
    '窗体加载
    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()

        AddHandler Common_8510.ReadOverEvent, New Common_8510.ReadOverEventEventHandler(AddressOf ReadLog)
        AddHandler Common_8510.Clear_Event, New Common_8510.Clear_EventEventHandler(AddressOf ClearDatagridView)
        Call Linguister()
        ' Must follow Linguister so the stored caption is the translated one.
        strName = GroupBox18.Text
        Timer1.Enabled = True
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If

    End Sub
    '读日志
    Sub ReadLog()
        Dim totalItem As Integer
        Button1.Enabled = True
        totalItem = EventRecord.GetLength(0)
        ' With no records only the caption is reset; rows already in the grid are left untouched.
        If totalItem <= 0 Then
            GroupBox18.Text = strName
            Exit Sub
        End If
        ' Sizing the grid in one step lets each cell be written by index. For example, 3 records
        ' give rows numbered 1 to 3 and the English caption " Event Log(3)".
        DataGridView1.RowCount = totalItem
        DataGridView1.ColumnCount = 6
        GroupBox18.Text = strName & "(" & totalItem & ")"
        For ii As Integer = 0 To totalItem - 1
            DataGridView1.Item(0, ii).Value = ii + 1
            DataGridView1.Item(1, ii).Value = EventRecord(ii).EventType
            DataGridView1.Item(2, ii).Value = EventRecord(ii).EventItem
            DataGridView1.Item(3, ii).Value = EventRecord(ii).EventDate
            DataGridView1.Item(4, ii).Value = EventRecord(ii).EventTime
            ' An empty string replaces Nothing so that Button2_Click's Value.ToString does not
            ' fail on a missing remark.
            DataGridView1.Item(5, ii).Value = IIf(EventRecord(ii).Remark Is Nothing, "", EventRecord(ii).Remark)
        Next

    End Sub
    '清除日志
    Public Sub ClearDatagridView()
        GroupBox18.Text = strName
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub
    '点击“清除记录”按钮
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only requests the clear; the grid is emptied later, when Clear_Event calls
        ' ClearDatagridView.
        If (MsgBox(Info(ParaSet_8510.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Info(ParaSet_8510.info_Text.警告)) = MsgBoxResult.Ok) Then
            ComCmd.ClrEventLog = True
        End If
    End Sub
    '点击“导出到文本”按钮
	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		Dim strFilename As String
		Dim i As Integer
		Dim j As Integer = 0
		Dim byteLen As Integer
		Dim str As String
		Dim FileNumb As Integer

		' Nothing is exported if the grid is empty or its first number cell is blank.
		If DataGridView1.Rows.Count = 0 OrElse Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
			MsgBox(Info(ParaSet_8510.info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
			Exit Sub
		End If
		Dim objSaveDlg As New SaveFileDialog

		If Language = _Language.Chinese Then
			objSaveDlg.Filter = "文本文件(.txt)|*.txt"
		ElseIf Language = _Language.Chinesefan Then
			objSaveDlg.Filter = "文本文件(.txt)|*.txt"
		Else
			objSaveDlg.Filter = "File(.txt)|*.txt"
		End If
		If objSaveDlg.ShowDialog() = DialogResult.Cancel Then Exit Sub
		strFilename = objSaveDlg.FileName

		FileNumb = FreeFile()
		FileSystem.FileOpen(FileNumb, strFilename, OpenMode.Output)
		For j = 0 To DataGridView1.Columns.Count - 1
			str = DataGridView1.Columns(j).HeaderText
			' Widths count bytes in the default encoding, not characters. Width - byteLen +
			' Len(str) pads to a fixed byte width, which keeps double-byte text aligned. For
			' example, "日期" under a double-byte code page has byteLen 4 and Len 2, so PadRight(18)
			' adds 16 spaces, making 20 bytes.
			byteLen = System.Text.Encoding.Default.GetBytes(str).Length
			If j = 0 Then
				' Column widths are 8 bytes for the number, 30 for the event item and 20 for every
				' other column.
				FileSystem.Print(FileNumb, DataGridView1.Columns(j).HeaderText.PadRight(8 - byteLen + Len(str)))
			ElseIf j = 2 Then
				FileSystem.Print(FileNumb, DataGridView1.Columns(j).HeaderText.PadRight(30 - byteLen + Len(str)))
			Else
				FileSystem.Print(FileNumb, DataGridView1.Columns(j).HeaderText.PadRight(20 - byteLen + Len(str)))
			End If
		Next
		' Print adds no line break of its own, so each header or data line ends with an explicit
		' vbNewLine.
		FileSystem.Print(FileNumb, vbNewLine)
		For j = 0 To DataGridView1.Rows.Count - 1
			For i = 0 To DataGridView1.Columns.Count - 1
                str = DataGridView1.Item(i, j).Value.ToString
				byteLen = System.Text.Encoding.Default.GetBytes(str).Length
				If i = 0 Then
					' byteLen was measured before the two indent spaces were added, so the extra
					' -2 keeps the width at 8. For example, "12" gives PadRight(8-2+4-2)=8.
					str = "  " & str
					FileSystem.Print(FileNumb, str.PadRight(8 - byteLen + Len(str) - 2))
				ElseIf i = 2 Then
                    FileSystem.Print(FileNumb, str.PadRight(30 - byteLen + Len(str)))
                Else
                    FileSystem.Print(FileNumb, str.PadRight(20 - byteLen + Len(str)))
                End If
            Next
            FileSystem.Print(FileNumb, vbNewLine)
        Next
        FileSystem.FileClose(FileNumb)
        MsgBox(Info(ParaSet_8510.info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))

    End Sub

    ''' <summary>
    ''' Repeats the Load check on every tick, so Panel1 follows ComData_Err as it changes while the
    ''' form is open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets captions for Simplified Chinese, Traditional Chinese, or English for any other
    ''' language. The column order here must match the one ReadLog fills.
    ''' </summary>
    Private Sub Linguister()

		If Language = _Language.Chinese Then
			Me.GroupBox18.Text = " 历史记录"
			With Me.DataGridView1
				.Columns.Item(0).HeaderText = "序号"
				.Columns.Item(1).HeaderText = "事件类型"
				.Columns.Item(2).HeaderText = "事件项目"
				.Columns.Item(3).HeaderText = "日期"
				.Columns.Item(4).HeaderText = "时间"
				.Columns.Item(5).HeaderText = "备注"
			End With
			Me.Button1.Text = "读记录"
			Me.Button3.Text = "清除记录"
			Me.Button2.Text = "导出到文本"

		ElseIf Language = _Language.Chinesefan Then
			Me.GroupBox18.Text = " 歷史記錄"
			With Me.DataGridView1
				.Columns.Item(0).HeaderText = "序號"
				.Columns.Item(1).HeaderText = "事件類型"
				.Columns.Item(2).HeaderText = "事件項目"
				.Columns.Item(3).HeaderText = "日期"
				.Columns.Item(4).HeaderText = "時間"
				.Columns.Item(5).HeaderText = "備注"
			End With
			Me.Button1.Text = "讀記錄"
			Me.Button3.Text = "清除記錄"
			Me.Button2.Text = "導出到文本"

		Else
			Me.GroupBox18.Text = " Event Log"
			With Me.DataGridView1
				.Columns.Item(0).HeaderText = "No."
				.Columns.Item(1).HeaderText = "Event Type"
				.Columns.Item(2).HeaderText = "Event Item"
				.Columns.Item(3).HeaderText = "Date"
				.Columns.Item(4).HeaderText = "Time"
				.Columns.Item(5).HeaderText = "Remark"
			End With
			Me.Button1.Text = "Read Log"
			Me.Button3.Text = "Clear"
			Me.Button2.Text = "Export to Txt"

		End If
    End Sub
End Class
