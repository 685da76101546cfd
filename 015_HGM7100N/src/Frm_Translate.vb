' Lets the user translate the device's interface strings and send them to the device. A reference
' .lang file for the current UI language fills column 1 and the chosen .lang file fills column 2,
' where rows are edited. Writing sends column 2 through WriteZiKu, raises the ComCmd flags, then
' saves the rows back to the chosen file with each line cut to a width of 22 units. The Write
' button stays disabled until Button1 has loaded a file and set LanguagePath, which the write path
' reuses.
Imports NorleNix.Common
Public Class Frm_Translate
    Private FileDir As String
    Private Sub Frm_Translate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Language = _Language.简体中文 Then
            Button1.Text = "语言选择"
            Button2.Text = "写入"
            Column1.HeaderText = "中文"

        ElseIf Language = _Language.繁體中文 Then
            Button1.Text = "語言選擇"
            Button2.Text = "寫入"
            Column1.HeaderText = "中文"
        Else
            Button1.Text = "Language"
            Button2.Text = "Write"
            Column1.HeaderText = "English"
        End If

        ' Relative folder of the .lang files; Button1 prefixes it with the startup path and
        ' Button3 with the current directory.
        FileDir = "\HGM7100Nlanguage"
        Dim imageColumn As New DataGridViewImageColumn()
        imageColumn.Image = My.Resources.NEW0
        imageColumn.Width = My.Resources.NEW0.Width + 10
        ' Inserting the image column at index 0 shifts the designer columns, so the reference text
        ' is at index 1 and the editable translation at index 2 for all later code.
        DataGridView1.Columns.Insert(0, imageColumn)
        Me.DataGridView1.RowHeadersDefaultCellStyle.Padding = New Padding(Me.DataGridView1.RowHeadersWidth)

        '''指示图片
        DataGridView1.Columns(1).ReadOnly = True
        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Enabled only after a file has loaded, so LanguagePath is set before any write.
        Button2.Enabled = False

    End Sub

    ''' <summary>
    ''' Puts line n of a Unicode text file into row n of the given column, adding rows as needed.
    ''' Rows are never removed, so a shorter file leaves earlier values in the rows beyond its end.
    ''' </summary>
    Private Sub FillDataGridView(ByVal filename As String, ByVal ColumnIndex As Integer)
        Dim readedstr As String = ""
        Dim rln, rd As Integer
        Dim fld(21) As String
        Dim lst As New List(Of String)()
        Dim str As String = ""
        rln = 0
        Dim textstream As IO.StreamReader
        textstream = My.Computer.FileSystem.OpenTextFileReader(filename, System.Text.Encoding.Unicode)
        Try

            Do While textstream.Peek >= 0
                '获取准备读入的行
                readedstr = textstream.ReadLine()

                '扩充行数
                If DataGridView1.RowCount <= rln Then
                    DataGridView1.RowCount = rln + 1
                End If
                DataGridView1.Item(ColumnIndex, rln).Value = readedstr.ToString()
                rln = rln + 1
            Loop

        Catch ex As Exception
            textstream.Close()
        Finally
            textstream.Close()
        End Try

    End Sub


    Private Sub SaveOtherChange(ByVal filename As String)
        Dim readedline, i, linecount As Integer
        Dim strout As String = ""
        Dim writestream As IO.StreamWriter = Nothing
        Dim c As Char
        Try
            writestream = My.Computer.FileSystem.OpenTextFileWriter(filename, False, System.Text.Encoding.Unicode)
            For readedline = 0 To DataGridView1.RowCount - 1
                ' Len of an empty cell's string is 0, so empty rows write an empty line.
                linecount = Len(Convert.ToString(DataGridView1.Item(2, readedline).Value))

                Dim readcout As Integer = 0
                For i = 0 To linecount - 1
                    c = DataGridView1.Item(2, readedline).Value.ToString.Substring(i, 1)
                    ' Characters where Asc is negative and AscW is above 256 are counted as
                    ' double-width (2 units), all others as 1, against a budget of 22.
                    If Asc(c) < 0 And AscW(c) > 256 Then
                        readcout = readcout + 2
                    Else
                        readcout = readcout + 1
                    End If
                    ' Example: ten double-width characters reach 20, and an eleventh reaches
                    ' exactly 22, so it is kept and the line ends. At 21 units, a double-width
                    ' character would reach 23, so a single space is written instead, keeping the
                    ' line at 22.
                    If readcout < 22 Then
                        strout = strout & c
                    ElseIf readcout = 22 Then
                        strout = strout & c
                        Exit For
                    Else
                        strout = strout & " "
                        Exit For
                    End If

                Next
                writestream.WriteLine(strout)
                strout = ""
                ' Saving covers the 15–30 part of the bar, after the 0–15 used by Button2_Click.
                ' Max(1, …) avoids dividing by zero when there is one row.
                ProgressBar.Value = 15 + readedline * 15 \ Math.Max(1, DataGridView1.RowCount - 1)
            Next

            writestream.Close()
            ' Reloads the saved file so column 2 shows the truncated text that was written.
            FillDataGridView(filename, 2)
        Catch ex As Exception
            If writestream IsNot Nothing Then writestream.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Info(ParaSet_7100N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A language write is still pending, so a second click is ignored.
        If ComCmd.WriteLangString Then
            Exit Sub
        End If
        If ComData_Err Or Com_Err Then
            MsgBox(Info(ParaSet_7100N.info_Text.未连接), MsgBoxStyle.Exclamation, Info(ParaSet_7100N.info_Text.提示))
        Else
            ' Only ComStyle 2 is accepted; the message shows that this is the USB connection.
            If ComStyle = 2 Then
                ComCmd.WriteLangString = True
                ReturnFlag = True

            Else
                If Language = _Language.简体中文 Then
                    MsgBox("仅当端口通过USB连接时可用!")
                ElseIf Language = _Language.繁體中文 Then
                    MsgBox("僅當端口通過USB連接時可用!")
                Else
                    MsgBox("This function is available,only when the ports via the USB connection!")
                End If
                Exit Sub
            End If

            ProgressBar.Visible = True
            ByteNum = ""
            ZK_Num_OHZ = 0

            OtherStrWord = ""
            MenuString = ""
            OtherStrWordUcode = ""
            ' Records the length of StrWord before the WriteZiKu calls below.
            Wi = Len(StrWord)

            For c As Integer = 0 To DataGridView1.RowCount - 1
                ' Each row goes through WriteZiKu with the same 22-unit width used for truncation
                ' when saving.
                WriteZiKu(Convert.ToString(DataGridView1.Item(2, c).Value), False, 22)
                ProgressBar.Value = c * 15 \ Math.Max(1, DataGridView1.RowCount - 1)
            Next
            ' Len is nonzero only when WriteZiKu left text in OtherStrWord; only then are the
            ' character-write flags set.
            If Len(OtherStrWord) Then
                LabelStrWord = ""
                ComCmd.WriteFlag = True
                ComCmd.WriteChars = True

            End If
            ' Saves to the file opened in Button1, not a new one.
            SaveOtherChange(LanguagePath)

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openFileDialog1 As New OpenFileDialog
        Dim readeddata As String = ""
        Dim i As UShort = 0
        Dim readrecord As String = ""
        Dim textfile As Integer
        Try
            openFileDialog1.Filter = "LanguageName.lang|*.lang"
            openFileDialog1.InitialDirectory = Application.StartupPath + FileDir
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If (openFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            Try
                Dim filetext As String = openFileDialog1.FileName
                ' Stored before loading so that Button2_Click later saves back to this same file.
                LanguagePath = filetext
                If Language = _Language.简体中文 Then
                    FillDataGridView(Application.StartupPath + FileDir + "\Chinese.lang", 1)
                ElseIf Language = _Language.繁體中文 Then
                    FillDataGridView(Application.StartupPath + FileDir + "\TraditionalChinese.lang", 1)
                Else
                    FillDataGridView(Application.StartupPath + FileDir + "\English.lang", 1)
                End If


                FillDataGridView(filetext, 2)
                ' The column header becomes the file name without its folder and ".lang", e.g.
                ' "C:\x\French.lang" gives "French".
                LanguageNameStr = openFileDialog1.FileName.Substring(openFileDialog1.FileName.LastIndexOf("\") + 1).Replace(".lang", "").ToString
                Column2.HeaderText = LanguageNameStr

                FileClose(textfile)
                Button2.Enabled = True
            Catch
                MsgBox(Info(ParaSet_7100N.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(ParaSet_7100N.info_Text.提示))
                FileClose(textfile)
                ' After a failed load the write stays blocked, though LanguagePath already points
                ' at the new file.
                Button2.Enabled = False
            End Try

        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim savefile As New SaveFileDialog
        Dim readeddata As String = ""
        Dim i As UShort = 0
        Dim readrecord As String = ""
        Try
            savefile.Filter = "LanguageName.lang|*.lang"
            savefile.InitialDirectory = IO.Directory.GetCurrentDirectory + FileDir
            savefile.OverwritePrompt = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If (savefile.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' Save As writes the current rows to another file but leaves LanguagePath unchanged.
            SaveOtherChange(savefile.FileName)
        End If
    End Sub

End Class
