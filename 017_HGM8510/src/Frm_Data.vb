' Shows a 60-row record of bus and generator readings for one event in a grid, exports that grid
' as fixed-width text, and opens a curve window. On load, the form reads its record array from Tag
' and sets the captions for the current language. It then fills the grid from the shared
' Define_8510.MoreEventRecord array and builds a numeric Points matrix from every row whose 市电UA
' is not "-". The curve button passes that matrix to Frm_DataCurve through its Tag, so it depends
' on the load having run. The export writes whatever header text Linguister left in the grid.
Imports System.IO
Imports System.Text
Imports NorleNix

''' <summary>
''' The caller must put a Define_8510._MoreEventRecord array in Tag before the form loads. An empty
''' array leaves the grid unfilled and the curve button does nothing.
''' </summary>
Public Class Frm_Data

    'Window数据
    Private tempData() As Define_8510._MoreEventRecord
    'Points数据
    Private Points(,) As Double

    ''' <summary>
    ''' Captions are set first, so the headers are already in the chosen language when data is
    ''' written. Grid values come from Define_8510.MoreEventRecord, not from tempData. tempData only
    ''' decides whether anything is shown and how large Points starts.
    ''' </summary>
    Private Sub Frm_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Linguister()

        ' Tag must hold an array of exactly this type, or the cast throws.
        tempData = CType(Me.Tag, Define_8510._MoreEventRecord())

        ' With no records the caption label is hidden, and the grid and Points are left untouched.
        ' Button1_Click tests the same length and returns.
        If tempData.Length = 0 Then
            Label1.Visible = False
            Exit Sub
        End If

        ' Fixed at 60 sample rows by 25 columns. Column 0 holds the 1-based row number and columns
        ' 1 to 24 hold the recorded quantities.
        DataGridView1.RowCount = 60
        DataGridView1.ColumnCount = 25

        ' Highlights the 50th sample row (index 49) in red.
        DataGridView1.Rows(49).DefaultCellStyle.BackColor = Color.Red
        Me.GroupBox18.Text = Me.GroupBox18.Text

        ' The caption describes the event chosen by Define_8510.selectID, which is separate from
        ' the array passed in Tag.
        Label1.Text = Define_8510.EventRecord(Define_8510.selectID).EventItem & "   " & Define_8510.EventRecord(Define_8510.selectID).EventDate & " " & Define_8510.EventRecord(Define_8510.selectID).EventTime

        ' The second dimension starts at one slot per record in Tag. It is trimmed after the loop
        ' to the number of rows actually kept.
        ReDim Points(24, tempData.Length - 1)

        Dim i As Integer
        ' ii starts at 0 and counts the rows copied into Points. It is both the next column to
        ' fill and the final count.
        Dim ii As Integer
        ' Layout is suspended while 1,500 cells are set, then resumed after the loop.
        DataGridView1.SuspendLayout()
        ' All 60 rows go to the grid, including rows holding "-". Only the other rows reach
        ' Points.
        For i = 0 To 59

            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = Define_8510.MoreEventRecord(i).市电UA
            DataGridView1.Item(2, i).Value = Define_8510.MoreEventRecord(i).市电UB
            DataGridView1.Item(3, i).Value = Define_8510.MoreEventRecord(i).市电UC
            DataGridView1.Item(4, i).Value = Define_8510.MoreEventRecord(i).市电UAB
            DataGridView1.Item(5, i).Value = Define_8510.MoreEventRecord(i).市电UBC
            DataGridView1.Item(6, i).Value = Define_8510.MoreEventRecord(i).市电UCA
            DataGridView1.Item(7, i).Value = Define_8510.MoreEventRecord(i).市电频率
            DataGridView1.Item(8, i).Value = Define_8510.MoreEventRecord(i).发电UA
            DataGridView1.Item(9, i).Value = Define_8510.MoreEventRecord(i).发电UB
            DataGridView1.Item(10, i).Value = Define_8510.MoreEventRecord(i).发电UC
            DataGridView1.Item(11, i).Value = Define_8510.MoreEventRecord(i).发电UAB
            DataGridView1.Item(12, i).Value = Define_8510.MoreEventRecord(i).发电UBC
            DataGridView1.Item(13, i).Value = Define_8510.MoreEventRecord(i).发电UCA
            DataGridView1.Item(14, i).Value = Define_8510.MoreEventRecord(i).发电频率
            DataGridView1.Item(15, i).Value = Define_8510.MoreEventRecord(i).A相电流
            DataGridView1.Item(16, i).Value = Define_8510.MoreEventRecord(i).B相电流
            DataGridView1.Item(17, i).Value = Define_8510.MoreEventRecord(i).C相电流
            DataGridView1.Item(18, i).Value = Define_8510.MoreEventRecord(i).水温温度值
            DataGridView1.Item(19, i).Value = Define_8510.MoreEventRecord(i).油压值
            DataGridView1.Item(20, i).Value = Define_8510.MoreEventRecord(i).液位值
            DataGridView1.Item(21, i).Value = Define_8510.MoreEventRecord(i).转速
            DataGridView1.Item(22, i).Value = Define_8510.MoreEventRecord(i).电池电压
            DataGridView1.Item(23, i).Value = Define_8510.MoreEventRecord(i).有功功率
            DataGridView1.Item(24, i).Value = Define_8510.MoreEventRecord(i).无功功率

            ' A "-" in 市电UA marks a row with no sample, so the whole row is left out of the curve
            ' data. Points row k holds grid column k+1. Points row 24 is never written, so it
            ' stays 0.
            If Define_8510.MoreEventRecord(i).市电UA <> "-" Then
                ' Val reads the leading number of a string and gives 0 when there is none. For
                ' example, "230.5" gives 230.5 and "abc" gives 0.
                Points(0, ii) = Val(Define_8510.MoreEventRecord(i).市电UA)
                Points(1, ii) = Val(Define_8510.MoreEventRecord(i).市电UB)
                Points(2, ii) = Val(Define_8510.MoreEventRecord(i).市电UC)
                Points(3, ii) = Val(Define_8510.MoreEventRecord(i).市电UAB)
                Points(4, ii) = Val(Define_8510.MoreEventRecord(i).市电UBC)
                Points(5, ii) = Val(Define_8510.MoreEventRecord(i).市电UCA)
                Points(6, ii) = Val(Define_8510.MoreEventRecord(i).市电频率)
                Points(7, ii) = Val(Define_8510.MoreEventRecord(i).发电UA)
                Points(8, ii) = Val(Define_8510.MoreEventRecord(i).发电UB)
                Points(9, ii) = Val(Define_8510.MoreEventRecord(i).发电UC)
                Points(10, ii) = Val(Define_8510.MoreEventRecord(i).发电UAB)
                Points(11, ii) = Val(Define_8510.MoreEventRecord(i).发电UBC)
                Points(12, ii) = Val(Define_8510.MoreEventRecord(i).发电UCA)
                Points(13, ii) = Val(Define_8510.MoreEventRecord(i).发电频率)
                Points(14, ii) = Val(Define_8510.MoreEventRecord(i).A相电流)
                Points(15, ii) = Val(Define_8510.MoreEventRecord(i).B相电流)
                Points(16, ii) = Val(Define_8510.MoreEventRecord(i).C相电流)
                Points(17, ii) = Val(Define_8510.MoreEventRecord(i).水温温度值)
                Points(18, ii) = Val(Define_8510.MoreEventRecord(i).油压值)
                Points(19, ii) = Val(Define_8510.MoreEventRecord(i).液位值)
                Points(20, ii) = Val(Define_8510.MoreEventRecord(i).转速)
                Points(21, ii) = Val(Define_8510.MoreEventRecord(i).电池电压)
                Points(22, ii) = Val(Define_8510.MoreEventRecord(i).有功功率)
                Points(23, ii) = Val(Define_8510.MoreEventRecord(i).无功功率)

                ii = ii + 1
            End If

        Next i
        DataGridView1.ResumeLayout()
        ' ReDim Preserve can change only the last dimension, which is why samples run along the
        ' second index. With 40 kept rows, ii is 40 and Points becomes 25 by 40. With no kept
        ' rows, the second dimension becomes empty.
        ReDim Preserve Points(24, ii - 1)
    End Sub

    ''' <summary>
    ''' Writes one header line and then one line per grid row. Column 0 is padded to 10 and the
    ''' other columns to 15, with widths counted in bytes of the default encoding.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' hFile stays 0 until FreeFile assigns a number, and the Catch uses that to decide whether
        ' to close a file.
        Dim hFile As Integer
        Try
            ' An empty first number cell is taken to mean the grid was never filled, so nothing is
            ' saved. Trim turns a Nothing value into an empty string, so an unset cell also leads
            ' here.
            If Trim(CType(DataGridView1.Rows(0).Cells(0).Value, String)) = "" Then
                MsgBox(Common_8510.Info(ParaSet_8510.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_8510.Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            End If
            Dim SaveFileDialog1 As New SaveFileDialog()

            ' Only the dialog filter depends on the language, and both Chinese modes use the same
            ' filter.
            If (Common.Language = Common._Language.Chinese) Then
                SaveFileDialog1.Filter = "文本文件(.txt)|*.txt"
            ElseIf (Common.Language = Common._Language.FARChinese) Then
                SaveFileDialog1.Filter = "文本文件(.txt)|*.txt"
            Else
                SaveFileDialog1.Filter = "File(.txt)|*.txt"
            End If

            ' Cancelling returns before any file is opened.
            If SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub

            Dim str As String
            Dim file As String = SaveFileDialog1.FileName

            ' FreeFile and FileOpen use numbered files. Output mode creates the file or overwrites
            ' an existing one.
            hFile = FreeFile()
            FileOpen(hFile, file, OpenMode.Output)

            Dim NN As Integer
            For NN = 0 To DataGridView1.Columns.Count - 1
                str = DataGridView1.Columns(NN).HeaderText
                ' Two-line headers from Linguister are joined with a space, so the whole header
                ' stays on one output line.
                str = str.Replace(vbLf, " ")
                ' slen counts bytes, so characters that take several bytes in the default encoding
                ' count as wider. Padding to width - slen + Len gives a byte width equal to the
                ' column width. "No." has 3 bytes and 3 characters, so it pads to 10 characters.
                ' If each character of "序号" took 2 bytes, slen would be 4 and Len 2, so it pads to
                ' 8 characters, again 10 bytes.
                Dim slen As Integer = System.Text.Encoding.Default.GetBytes(str).Length
                If NN = 0 Then
                    Print(hFile, str.PadRight(10 - slen + Len(str)))
                Else
                    Print(hFile, str.PadRight(15 - slen + Len(str)))
                End If
            Next NN

            ' Print adds no line break of its own, so each line is ended explicitly.
            Print(hFile, vbCrLf)

            Dim MM As Integer
            For NN = 0 To DataGridView1.Rows.Count - 1
                For MM = 0 To DataGridView1.Columns.Count - 1
                    ' Every cell must hold a value. A Nothing value makes ToString throw, which
                    ' jumps to the Catch after some lines have already been written.
                    str = DataGridView1.Item(MM, NN).Value.ToString.Trim
                    Dim slen As Integer = System.Text.Encoding.Default.GetBytes(str).Length
                    If MM = 0 Then
                        Print(hFile, str.PadRight(10 - slen + Len(str)))
                    Else
                        Print(hFile, str.PadRight(15 - slen + Len(str)))
                    End If
                Next MM
                Print(hFile, vbCrLf)
            Next NN

            FileClose(hFile)

            ' Reached only after the file has been closed normally.
            MsgBox(Common_8510.Info(ParaSet_8510.info_Text.保存历史记录成功), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common_8510.Info(ParaSet_8510.info_Text.提示))
        Catch ex As Exception
            ' Closes the file number if one was taken, then shows the full exception text.
            If hFile <> 0 Then FileClose(hFile)
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the curve window modally with Points in its Tag. Points is built only by
    ''' Frm_Data_Load, and the length check stops the button when nothing was loaded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If tempData.Length = 0 Then Exit Sub
        Dim frm__Data As New Frm_DataCurve

        frm__Data.Tag = Points

        frm__Data.ShowDialog()
        frm__Data.Close()
    End Sub

    ''' <summary>
    ''' Sets the window, group box and button captions and the grid headers for Common.Language. Any
    ''' value other than the two Chinese modes gets English text. Columns 15 to 17 are not set here,
    ''' so they keep their existing headers.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            Me.Text = "数据记录"
            Me.GroupBox18.Text = "数据记录"


            With DataGridView1
                .Columns(0).HeaderText = "序号"
                ' vbLf splits a header over two lines in the grid. Button2_Click turns it back
                ' into a space on export.
                .Columns(1).HeaderText = "母排" & vbLf & "UA(V)"
                .Columns(2).HeaderText = "母排" & vbLf & "UB(V)"
                .Columns(3).HeaderText = "母排" & vbLf & "UC(V)"
                .Columns(4).HeaderText = "母排" & vbLf & "UAB(V)"
                .Columns(5).HeaderText = "母排" & vbLf & "UBC(V)"
                .Columns(6).HeaderText = "母排" & vbLf & "UCA(V)"
                .Columns(7).HeaderText = "母排" & vbLf & "Fre.(Hz)"
                .Columns(8).HeaderText = "发电" & vbLf & "UA(V)"
                .Columns(9).HeaderText = "发电" & vbLf & "UB(V)"
                .Columns(10).HeaderText = "发电" & vbLf & "UC(V)"
                .Columns(11).HeaderText = "发电" & vbLf & "UAB(V)"
                .Columns(12).HeaderText = "发电" & vbLf & "UBC(V)"
                .Columns(13).HeaderText = "发电" & vbLf & "UCA(V)"
                .Columns(14).HeaderText = "发电" & vbLf & "Fre.(Hz)"
                ' Columns 18 to 20 show the fields 水温温度值, 油压值 and 液位值 under numbered sensor
                ' captions.
                .Columns(18).HeaderText = "传感器1"
                .Columns(19).HeaderText = "传感器2"
                .Columns(20).HeaderText = "传感器3"
                .Columns(21).HeaderText = "转速"
                .Columns(22).HeaderText = "电池电压"
                .Columns(23).HeaderText = "有功功率"
                .Columns(24).HeaderText = "无功功率"
            End With
            Button1.Text = "曲线分析"
            Button2.Text = "导出到文本"
            Button3.Text = "退出"
        ElseIf Common.Language = Common._Language.FARChinese Then
            Me.Text = "數據記錄"
            Me.GroupBox18.Text = "數據記錄"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "母排" & vbLf & "UA(V)"
                .Columns(2).HeaderText = "母排" & vbLf & "UB(V)"
                .Columns(3).HeaderText = "母排" & vbLf & "UC(V)"
                .Columns(4).HeaderText = "母排" & vbLf & "UAB(V)"
                .Columns(5).HeaderText = "母排" & vbLf & "UBC(V)"
                .Columns(6).HeaderText = "母排" & vbLf & "UCA(V)"
                .Columns(7).HeaderText = "母排" & vbLf & "Fre.(Hz)"
                .Columns(8).HeaderText = "發電" & vbLf & "UA(V)"
                .Columns(9).HeaderText = "發電" & vbLf & "UB(V)"
                .Columns(10).HeaderText = "發電" & vbLf & "UC(V)"
                .Columns(11).HeaderText = "發電" & vbLf & "UAB(V)"
                .Columns(12).HeaderText = "發電" & vbLf & "UBC(V)"
                .Columns(13).HeaderText = "發電" & vbLf & "UCA(V)"
                .Columns(14).HeaderText = "發電" & vbLf & "Fre.(Hz)"
                .Columns(18).HeaderText = "傳感器1"
                .Columns(19).HeaderText = "傳感器2"
                .Columns(20).HeaderText = "傳感器3"
                .Columns(21).HeaderText = "轉速"
                .Columns(22).HeaderText = "電池電壓"
                .Columns(23).HeaderText = "有功功率"
                .Columns(24).HeaderText = "無功功率"
            End With
            Button1.Text = "曲綫分析"
            Button2.Text = "導出到文本"
            Button3.Text = "退出"
        Else
            ' Fallback branch for every other language setting, using the same column layout as
            ' the Chinese branches.
            Me.Text = "Data Log"
            Me.GroupBox18.Text = "Data Log"
            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Bus" & vbLf & "UA(V)"
                .Columns(2).HeaderText = "Bus" & vbLf & "UB(V)"
                .Columns(3).HeaderText = "Bus" & vbLf & "UC(V)"
                .Columns(4).HeaderText = "Bus" & vbLf & "UAB(V)"
                .Columns(5).HeaderText = "Bus" & vbLf & "UBC(V)"
                .Columns(6).HeaderText = "Bus" & vbLf & "UCA(V)"
                .Columns(7).HeaderText = "Bus" & vbLf & "Fre.(Hz)"
                .Columns(8).HeaderText = "Gens" & vbLf & "UA(V)"
                .Columns(9).HeaderText = "Gens" & vbLf & "UB(V)"
                .Columns(10).HeaderText = "Gens" & vbLf & "UC(V)"
                .Columns(11).HeaderText = "Gens" & vbLf & "UAB(V)"
                .Columns(12).HeaderText = "Gens" & vbLf & "UBC(V)"
                .Columns(13).HeaderText = "Gens" & vbLf & "UCA(V)"
                .Columns(14).HeaderText = "Gens" & vbLf & "Fre.(Hz)"
                .Columns(18).HeaderText = "Sensor 1"
                .Columns(19).HeaderText = "Sensor 2"
                .Columns(20).HeaderText = "Sensor 3"
                .Columns(21).HeaderText = "Speed"
                .Columns(22).HeaderText = "Battery"
                .Columns(23).HeaderText = "kW"
                .Columns(24).HeaderText = "kvar"
            End With
            Button1.Text = "Curve"
            Button2.Text = "Export"
            Button3.Text = "Exit"
        End If
    End Sub

    ''' <summary>
    ''' The body is empty, so clicking cell content triggers nothing beyond the grid's own
    ''' behaviour.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
