' Shows a block of generator and bus readings for one event in a 60-row grid, exports that grid to
' a space-padded text file, and passes the numeric values to a curve form. On load, the caller's
' record array arrives through Tag and Linguister sets the localized headers. Each grid row is
' then filled from the shared MoreEventRecord array, and rows whose first bus value is not "-" are
' also parsed into the Points matrix. Points is the only data handed to Frm_DataCurve, and
' tempData's length both sizes Points and gates the curve button, so Load must have run before
' Button1 is used.
Imports NorleNix.Common


Public Class Frm_Data

    ''' <summary>
    ''' Record array the opener placed in Tag. Only its length is used here: zero means there is
    ''' nothing to show, and otherwise it is the sample capacity Points starts with.
    ''' </summary>
    Dim tempData() As Define_9700._MoreEventRecord
    ''' <summary>
    ''' The first index is the quantity: 0..23 match grid columns 1..24, and index 24 is never
    ''' written, so it stays 0. The second index is the sample's order among the rows that had bus
    ''' data.
    ''' </summary>
    Dim Points(,) As Double

    Private Sub Frm_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the empty check, so the title, headers and buttons are localized even when
        ' Load stops early.
        Linguister()
        ' Tag must already hold a _MoreEventRecord array before the form is shown.
        tempData = Me.Tag
        If tempData.Length = 0 Then
            Label1.Visible = False
            Exit Sub
        End If
        ' The loop below reads exactly indices 0..59 of MoreEventRecord, so that shared array
        ' needs at least 60 entries.
        Me.DataGridView1.RowCount = 60 '行数
        Me.DataGridView1.ColumnCount = 25 '列数

        ' Row index 49, shown as sequence number 50, is painted red as the separator the inline
        ' comment names.
        Me.DataGridView1.Rows(49).DefaultCellStyle.BackColor = Color.Red 'First分隔
        Me.GroupBox18.Text = Me.GroupBox18.Text
        ' The caption comes from the shared EventRecord entry at selectID: item, then date and
        ' time.
        Me.Label1.Text = EventRecord(selectID).EventItem + "   " + EventRecord(selectID).EventDate + " " + EventRecord(selectID).EventTime

        ' Sized to tempData's length for now and trimmed to the real sample count after the loop.
        ReDim Points(24, tempData.Length - 1)

        ' Layout is suspended while the 60 x 25 cells are written and resumed once they are all
        ' set.
        Me.DataGridView1.SuspendLayout()
        Dim iCounter As Integer
        Dim index As Integer = 0
        For iCounter = 0 To 60 - 1

            ' Column 0 holds a 1-based sequence number, which is the cell the export's emptiness
            ' check reads.
            Me.DataGridView1.Item(0, iCounter).Value = iCounter + 1

            Me.DataGridView1.Item(1, iCounter).Value = MoreEventRecord(iCounter).市电UA
            Me.DataGridView1.Item(2, iCounter).Value = MoreEventRecord(iCounter).市电UB
            Me.DataGridView1.Item(3, iCounter).Value = MoreEventRecord(iCounter).市电UC
            Me.DataGridView1.Item(4, iCounter).Value = MoreEventRecord(iCounter).市电UAB
            Me.DataGridView1.Item(5, iCounter).Value = MoreEventRecord(iCounter).市电UBC
            Me.DataGridView1.Item(6, iCounter).Value = MoreEventRecord(iCounter).市电UCA
            Me.DataGridView1.Item(7, iCounter).Value = MoreEventRecord(iCounter).市电频率
            Me.DataGridView1.Item(8, iCounter).Value = MoreEventRecord(iCounter).发电UA
            Me.DataGridView1.Item(9, iCounter).Value = MoreEventRecord(iCounter).发电UB
            Me.DataGridView1.Item(10, iCounter).Value = MoreEventRecord(iCounter).发电UC
            Me.DataGridView1.Item(11, iCounter).Value = MoreEventRecord(iCounter).发电UAB
            Me.DataGridView1.Item(12, iCounter).Value = MoreEventRecord(iCounter).发电UBC
            Me.DataGridView1.Item(13, iCounter).Value = MoreEventRecord(iCounter).发电UCA
            Me.DataGridView1.Item(14, iCounter).Value = MoreEventRecord(iCounter).发电频率
            Me.DataGridView1.Item(15, iCounter).Value = MoreEventRecord(iCounter).A相电流
            Me.DataGridView1.Item(16, iCounter).Value = MoreEventRecord(iCounter).B相电流
            Me.DataGridView1.Item(17, iCounter).Value = MoreEventRecord(iCounter).C相电流
            Me.DataGridView1.Item(18, iCounter).Value = MoreEventRecord(iCounter).水温温度值
            Me.DataGridView1.Item(19, iCounter).Value = MoreEventRecord(iCounter).油压值
            Me.DataGridView1.Item(20, iCounter).Value = MoreEventRecord(iCounter).液位值
            Me.DataGridView1.Item(21, iCounter).Value = MoreEventRecord(iCounter).转速
            Me.DataGridView1.Item(22, iCounter).Value = MoreEventRecord(iCounter).电池电压
            Me.DataGridView1.Item(23, iCounter).Value = MoreEventRecord(iCounter).有功功率
            Me.DataGridView1.Item(24, iCounter).Value = MoreEventRecord(iCounter).无功功率
            ' A "-" marks a row with no reading. That row stays in the grid but is left out of
            ' Points, so index advances only on valid rows. For example, if rows 0..9 are "-" and
            ' the rest are valid, Points(k, 0) comes from grid row 10 (No. 11) and index ends at
            ' 50. Val reads the leading numeric part of the text and gives 0 when the text does
            ' not start with a number.
            If MoreEventRecord(iCounter).市电UA <> "-" Then
                Points(0, index) = Val(MoreEventRecord(iCounter).市电UA)
                Points(1, index) = Val(MoreEventRecord(iCounter).市电UB)
                Points(2, index) = Val(MoreEventRecord(iCounter).市电UC)
                Points(3, index) = Val(MoreEventRecord(iCounter).市电UAB)
                Points(4, index) = Val(MoreEventRecord(iCounter).市电UBC)
                Points(5, index) = Val(MoreEventRecord(iCounter).市电UCA)
                Points(6, index) = Val(MoreEventRecord(iCounter).市电频率)
                Points(7, index) = Val(MoreEventRecord(iCounter).发电UA)
                Points(8, index) = Val(MoreEventRecord(iCounter).发电UB)
                Points(9, index) = Val(MoreEventRecord(iCounter).发电UC)
                Points(10, index) = Val(MoreEventRecord(iCounter).发电UAB)
                Points(11, index) = Val(MoreEventRecord(iCounter).发电UBC)
                Points(12, index) = Val(MoreEventRecord(iCounter).发电UCA)
                Points(13, index) = Val(MoreEventRecord(iCounter).发电频率)
                Points(14, index) = Val(MoreEventRecord(iCounter).A相电流)
                Points(15, index) = Val(MoreEventRecord(iCounter).B相电流)
                Points(16, index) = Val(MoreEventRecord(iCounter).C相电流)
                Points(17, index) = Val(MoreEventRecord(iCounter).水温温度值)
                Points(18, index) = Val(MoreEventRecord(iCounter).油压值)
                Points(19, index) = Val(MoreEventRecord(iCounter).液位值)
                Points(20, index) = Val(MoreEventRecord(iCounter).转速)
                Points(21, index) = Val(MoreEventRecord(iCounter).电池电压)
                Points(22, index) = Val(MoreEventRecord(iCounter).有功功率)
                Points(23, index) = Val(MoreEventRecord(iCounter).无功功率)
                index += 1
            End If

        Next
        Me.DataGridView1.ResumeLayout()

        ' Preserve may only change the last dimension, which is the sample axis being trimmed
        ' here. When no row was valid, index is 0 and the upper bound becomes -1, giving zero
        ' samples.
        ReDim Preserve Points(24, index - 1)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim FileNum As Integer = 0
        Try
            Dim kk As Integer = 0
            ' Nothing is saved when the grid has no rows or its first sequence cell is blank.
            If Me.DataGridView1.Rows.Count = 0 OrElse Trim(Me.DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Info(info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Dim savefile As New SaveFileDialog()
            ' Both Chinese settings get the same filter text, and every other language gets the
            ' English one.
            If Language = _Language.简体中文 Then
                savefile.Filter = "文本文件(.txt)|*.txt"
            ElseIf Language = _Language.繁体中文 Then
                savefile.Filter = "文本文件(.txt)|*.txt"
            Else
                savefile.Filter = "File(.txt)|*.txt"
            End If

            If savefile.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            Dim filepath As String = savefile.FileName
            FileNum = FreeFile() ' Get unused file number.
            ' OpenMode.Output creates the file or overwrites an existing one.
            FileOpen(FileNum, filepath, OpenMode.Output)

            '得到表格的行数，加上标题行
            For kk = 0 To Me.DataGridView1.Columns.Count - 1
                Dim dd As String = Me.DataGridView1.Columns(kk).HeaderText.ToString
                ' Headers use a line feed to show two lines on screen; it becomes a space so each
                ' header stays on one text line.
                dd = dd.Replace(vbLf, " ")
                ' Padding is measured in bytes of the system default encoding, so wide characters
                ' line up. The total passed to PadRight is the target width minus the byte count
                ' plus the character count. Example in a double-byte code page: "母排 UA(V)" is 8
                ' characters and 10 bytes, so PadRight(13) adds 5 spaces and the field fills 15
                ' byte columns. Text already wider than its field is left uncut.
                Dim auf As Integer = System.Text.Encoding.Default.GetBytes(dd).Length
                If kk = 0 Then
                    ' Column 0 gets a 10-column field and every other column a 15-column field, in
                    ' both the header and the data rows.
                    Print(FileNum, dd.PadRight(10 - auf + Len(dd)))
                Else
                    Print(FileNum, dd.PadRight(15 - auf + Len(dd)))
                End If
            Next
            ' Print does not end a line on its own, so vbCrLf closes the header row.
            Print(FileNum, vbCrLf)

            Dim ht As Integer
            For ht = 0 To Me.DataGridView1.Rows.Count - 1
                For wd = 0 To Me.DataGridView1.Columns.Count - 1
                    ' Calling Value.ToString on a cell holding Nothing throws, which sends control
                    ' to the Catch block. Every exported cell therefore needs a value. The same
                    ' byte-width padding as the header follows.
                    Dim cc As String = Me.DataGridView1(wd, ht).Value.ToString.Trim
                    Dim ff As Integer = System.Text.Encoding.Default.GetBytes(cc).Length
                    If wd = 0 Then
                        Print(FileNum, cc.PadRight(10 - ff + Len(cc)))
                    Else
                        Print(FileNum, cc.PadRight(15 - ff + Len(cc)))
                    End If
                Next
                ' Ends one grid row's text line after all its columns are printed.
                Print(FileNum, vbCrLf)
            Next
            '关闭文件
            FileClose(FileNum)
            MsgBox(Info(info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))

        Catch ex As Exception
            ' FileNum stays 0 until FreeFile runs, so FileClose is attempted only once a number
            ' has been taken. Any partly written output is left in the file, and the full
            ' exception text is shown.
            If FileNum <> 0 Then FileClose(FileNum)
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same guard as Load: with no records, Points was never sized, so no curve is opened.
        If tempData.Length = 0 Then Exit Sub
        Dim frm As New Frm_DataCurve
        ' Points travels to the curve form through Tag. The form is modal, and Close runs only
        ' after ShowDialog returns.
        frm.Tag = Points
        frm.ShowDialog()
        frm.Close()
    End Sub

    ''' <summary>
    ''' Sets simplified Chinese, traditional Chinese or English text. Columns 15..17 (phase
    ''' currents) are not set in any branch, so they keep their designer headers. Each vbLf splits a
    ''' header into two displayed lines, which the export turns back into a space.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            Me.Text = "数据记录"
            Me.GroupBox18.Text = "数据记录"
            With Me.DataGridView1
                .Columns.Item(0).HeaderText = "序号"
                .Columns.Item(1).HeaderText = "母排" + vbLf + "UA(V)"
                .Columns.Item(2).HeaderText = "母排" + vbLf + "UB(V)"
                .Columns.Item(3).HeaderText = "母排" + vbLf + "UC(V)"
                .Columns.Item(4).HeaderText = "母排" + vbLf + "UAB(V)"
                .Columns.Item(5).HeaderText = "母排" + vbLf + "UBC(V)"
                .Columns.Item(6).HeaderText = "母排" + vbLf + "UCA(V)"
                .Columns.Item(7).HeaderText = "母排" + vbLf + "Fre.(Hz)"
                .Columns.Item(8).HeaderText = "发电" + vbLf + "UA(V)"
                .Columns.Item(9).HeaderText = "发电" + vbLf + "UB(V)"
                .Columns.Item(10).HeaderText = "发电" + vbLf + "UC(V)"
                .Columns.Item(11).HeaderText = "发电" + vbLf + "UAB(V)"
                .Columns.Item(12).HeaderText = "发电" + vbLf + "UBC(V)"
                .Columns.Item(13).HeaderText = "发电" + vbLf + "UCA(V)"
                .Columns.Item(14).HeaderText = "发电" + vbLf + "Fre.(Hz)"
                .Columns.Item(18).HeaderText = "水温"
                .Columns.Item(19).HeaderText = "油压"
                .Columns.Item(20).HeaderText = "燃油位"
                .Columns.Item(21).HeaderText = "转速"
                .Columns.Item(22).HeaderText = "电池电压"
                .Columns.Item(23).HeaderText = "有功功率"
                .Columns.Item(24).HeaderText = "无功功率"
            End With
            Me.Button1.Text = "曲线分析"
            Me.Button2.Text = "导出到文本"
            Me.Button3.Text = "退出"
        ElseIf Language = _Language.繁体中文 Then
            Me.Text = "數據記錄"
            Me.GroupBox18.Text = "數據記錄"
            With Me.DataGridView1
                .Columns.Item(0).HeaderText = "序號"
                .Columns.Item(1).HeaderText = "母排" + vbLf + "UA(V)"
                .Columns.Item(2).HeaderText = "母排" + vbLf + "UB(V)"
                .Columns.Item(3).HeaderText = "母排" + vbLf + "UC(V)"
                .Columns.Item(4).HeaderText = "母排" + vbLf + "UAB(V)"
                .Columns.Item(5).HeaderText = "母排" + vbLf + "UBC(V)"
                .Columns.Item(6).HeaderText = "母排" + vbLf + "UCA(V)"
                .Columns.Item(7).HeaderText = "母排" + vbLf + "Fre.(Hz)"
                .Columns.Item(8).HeaderText = "發電" + vbLf + "UA(V)"
                .Columns.Item(9).HeaderText = "發電" + vbLf + "UB(V)"
                .Columns.Item(10).HeaderText = "發電" + vbLf + "UC(V)"
                .Columns.Item(11).HeaderText = "發電" + vbLf + "UAB(V)"
                .Columns.Item(12).HeaderText = "發電" + vbLf + "UBC(V)"
                .Columns.Item(13).HeaderText = "發電" + vbLf + "UCA(V)"
                .Columns.Item(14).HeaderText = "發電" + vbLf + "Fre.(Hz)"
                .Columns.Item(18).HeaderText = "水溫"
                .Columns.Item(19).HeaderText = "油壓"
                .Columns.Item(20).HeaderText = "燃油位"
                .Columns.Item(21).HeaderText = "轉速"
                .Columns.Item(22).HeaderText = "電池電壓"
                .Columns.Item(23).HeaderText = "有功功率"
                .Columns.Item(24).HeaderText = "無功功率"
            End With
            Me.Button1.Text = "曲綫分析"
            Me.Button2.Text = "導出到文本"
            Me.Button3.Text = "退出"
        Else
            Me.Text = "Data Log"
            Me.GroupBox18.Text = "Data Log"
            With Me.DataGridView1
                .Columns.Item(0).HeaderText = "No."
                .Columns.Item(1).HeaderText = "Bus" + vbLf + "UA(V)"
                .Columns.Item(2).HeaderText = "Bus" + vbLf + "UB(V)"
                .Columns.Item(3).HeaderText = "Bus" + vbLf + "UC(V)"
                .Columns.Item(4).HeaderText = "Bus" + vbLf + "UAB(V)"
                .Columns.Item(5).HeaderText = "Bus" + vbLf + "UBC(V)"
                .Columns.Item(6).HeaderText = "Bus" + vbLf + "UCA(V)"
                .Columns.Item(7).HeaderText = "Bus" + vbLf + "Fre.(Hz)"
                .Columns.Item(8).HeaderText = "Gens" + vbLf + "UA(V)"
                .Columns.Item(9).HeaderText = "Gens" + vbLf + "UB(V)"
                .Columns.Item(10).HeaderText = "Gens" + vbLf + "UC(V)"
                .Columns.Item(11).HeaderText = "Gens" + vbLf + "UAB(V)"
                .Columns.Item(12).HeaderText = "Gens" + vbLf + "UBC(V)"
                .Columns.Item(13).HeaderText = "Gens" + vbLf + "UCA(V)"
                .Columns.Item(14).HeaderText = "Gens" + vbLf + "Fre.(Hz)"
                .Columns.Item(18).HeaderText = "Temp"
                .Columns.Item(19).HeaderText = "Press"
                .Columns.Item(20).HeaderText = "Level"
                .Columns.Item(21).HeaderText = "Speed"
                .Columns.Item(22).HeaderText = "Battery"
                .Columns.Item(23).HeaderText = "kW"
                .Columns.Item(24).HeaderText = "kvar"
            End With
            Me.Button1.Text = "Curve"
            Me.Button2.Text = "Export"
            Me.Button3.Text = "Exit"
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
