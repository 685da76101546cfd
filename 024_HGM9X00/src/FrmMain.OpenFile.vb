Partial Public Class FrmMain

    ''' <summary>
    ''' Handles both the Open menu item and the toolbar button. The branch taken depends on the
    ''' filter the user picked in the dialog, not on the file's extension: the second filter reads a
    ''' binary header, and the first reads either the old text format or XML, depending on the
    ''' file's contents.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim myver3 As Double
        ' Set by the first pass. It stays False unless some field contains <Controller>, and it
        ' chooses between the text passes and the XML branch.
        Dim xmlConfig As Boolean
        Dim myopen As New OpenFileDialog
        Dim myfile As String
        ' Used three ways: as the byte counter for the 20-byte name, as the IndataConfig slot
        ' index in the data pass, and as the column counter when PLC rows are copied. Being
        ' UShort, it never goes below 0.
        Dim N As UShort
        ' File number from FreeFile. It is fetched again before each of the three FileOpen calls,
        ' and each file is closed before the next one opens.
        Dim j As Integer
        ' Holds the model name after the header pass. In the data pass it holds the current
        ' field's text, or an empty string for pre-2.0 files.
        Dim ss As String
        Dim i As Integer
        ' Counts fields containing "=" at the start of the data pass. Once it exceeds
        ' version_weight it is no longer incremented, because the branch that adds to it is no
        ' longer taken.
        Dim e_count As UShort
        Dim version_weight As UShort
        ' Extra slots skipped after a field in 2.0+ files: 0 for numeric fields, and 9 for the
        ' named text offsets that set it.
        Dim start_write_weight As UShort
        ' The current field as returned by Input, usually reduced to the text after its first "=".
        Dim read_value As String
        Dim version_value As Version

        myver3 = 0
        xmlConfig = False
        e_count = 0
        N = 0
        i = 0
        ss = ""
        version_weight = 0
        start_write_weight = 0
        read_value = ""
        ' Defaults to 1.0 so that a text file with no Ver line is read with the pre-2.0 layout:
        ' one slot per line, with the display strings left blank.
        version_value = New Version("1.0")
        ' Each pair is display text then pattern. FilterIndex 1 lists *.hgm files, which hold text
        ' or XML, and FilterIndex 2 lists *.lgm files, which start with a binary header. A typed
        ' file name is accepted under either filter, so the contents are still checked.
        myopen.Filter = "config.hgm|*.hgm|config.lgm|*.lgm"
        ' Cancelling the dialog skips everything, and no state is changed.
        If myopen.ShowDialog(Me) = DialogResult.OK Then
            ' FilterIndex is 1-based, so 2 is the second filter in the list.
            If myopen.FilterIndex = 2 Then
                Dim bytebuf As Byte()
                ' stitle starts as Nothing. The &= operator treats Nothing as an empty string, so
                ' the first character needs no special case.
                Dim stitle As String
                ' The whole file is read into memory, and only the first 20 bytes are examined
                ' here. LoadFile later receives the path, not these bytes.
                bytebuf = My.Computer.FileSystem.ReadAllBytes(myopen.FileName)
                If bytebuf.Length < 20 Then
                    ' Info supplies both the message text and the caption. Every rejection in this
                    ' method shows the same pair, so the message does not tell the cases apart.
                    MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                    Exit Sub
                End If
                N = 0
                ' The model name sits in the first 20 bytes, one character per byte. The file must
                ' be at least 20 bytes long for this loop to stay in range.
                For N = 0 To 19
                    ' Chr turns each byte into one character, so bytes 0 to 127 come out as ASCII.
                    ' Trim removes only spaces, so a name padded with NUL bytes keeps them and
                    ' fails the comparison below.
                    stitle &= Chr(bytebuf(N))
                Next
                ' Trim removes the padding that fills the 20-byte field when the name is shorter.
                stitle = Trim(stitle)
                ' Both Or operands are evaluated. Only an exact match passes after trimming, so
                ' any other text, including a longer or shorter model name, falls through to the
                ' rejection below.
                If stitle = "HGM9410N/LT" Or stitle = "HGM9420N/LT" Then
                    ' The controller and its tree are rebuilt only when the model changes.
                    ' Reopening a file of the same model keeps the current controller object and
                    ' loads into it.
                    If InitValue(0) <> stitle Then
                        ' InitValue(0) holds the name the current controller was built for.
                        ' Comparing against it is what lets a second open of the same model skip
                        ' the rebuild.
                        InitValue(0) = stitle
                        CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)
                        ' LoadTree fills TreeView1 from the new controller. It runs only when a
                        ' new controller was built, so a reused controller keeps its existing
                        ' tree.
                        CurrentContr.LoadTree(Me.TreeView1)
                    End If
                    ' By this point InitValue(0) and CurrentContr have already switched. If the
                    ' load fails, the newly built controller stays selected.
                    If CurrentContr.LoadFile(myopen.FileName) = False Then
                        ' This failure path does not touch the path box or the title, so they
                        ' still show whatever file was shown before.
                        MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                        Exit Sub
                    End If
                    ' The path and its label are shown only after LoadFile has succeeded.
                    Me.ToolStripTextBox4.Text = myopen.FileName
                    Me.ToolStripTextBox4.Visible = True
                    ' InitValue(1) = 1 selects the English label; any other value gives the
                    ' Chinese one.
                    Me.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                    Me.ToolStripLabel4.Visible = True
                    Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
                    ' Exit Sub keeps the text and XML code below from running on a file chosen
                    ' under the second filter.
                    Exit Sub
                End If
                ' Only the two model names above are accepted from the binary header.
                MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                Exit Sub
            End If
            ' From here on the first filter is in effect, and the file's own contents decide
            ' between XML and text.
            myfile = myopen.FileName
            ' FreeFile returns the next unused file number for the FileOpen, Input, EOF and
            ' FileClose calls that follow.
            j = FreeFile()
            ' First pass over the file: it only decides between XML and the old text format. The
            ' file is then closed and reopened so that the next pass starts from the top.
            FileOpen(j, myfile, OpenMode.Input)

            '判断是否是xml格式
            Do While Not EOF(j)  '行循环
                ' Input reads one comma- or line-delimited field at a time, not necessarily a
                ' whole line.
                Input(j, read_value)
                ' Any field containing <Controller> marks the whole file as XML.
                If Trim(read_value).Contains("<Controller>") = True Then
                    ' The scan stops at the first match. A text file with no such field is read to
                    ' its end here, before the header and data passes open it again.
                    xmlConfig = True
                    Exit Do
                End If
            Loop
            ' Closing here is needed because the header pass must start again at the first field,
            ' which only a new FileOpen gives.
            FileClose(j)
            If Not xmlConfig Then
                ' For text files the path is shown before the header is checked. The unknown-model
                ' branch hides it again, but a header read that throws leaves it shown.
                Me.ToolStripTextBox4.Text = myfile
                Me.ToolStripTextBox4.Visible = True
                Me.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                Me.ToolStripLabel4.Visible = True

                ' Second open of the file, for the header pass.
                j = FreeFile()
                FileOpen(j, myfile, OpenMode.Input)
                ' Exit Sub inside the Catch still runs the Finally, so the file is closed on every
                ' way out of this block.
                Try

                ' Header pass: every leading Ver field is consumed, and the first field that is
                ' not a Ver field is taken as the model name.
                Do While Not EOF(j)  '行循环
                    Input(j, read_value)
                    ' IndexOf gives -1 when there is no "=", and -1 + 1 = 0 keeps the whole field.
                    ' In "a=b=c" only the text up to the first "=" is removed, which leaves "b=c".
                    read_value = read_value.Substring(read_value.IndexOf("=") + 1)

                    ' A field counts as a version field when its first three characters are Ver.
                    ' Replace then removes every occurrence of Ver, not only the leading one.
                    If Mid(read_value, 1, 3) = "Ver" Then
                        myver3 = Val(Replace(read_value, "Ver", ""))
                        ' With several Ver fields, the last one read wins. New Version needs a
                        ' dotted numeric string once "Ver" is removed.
                        version_value = New Version(Replace(read_value, "Ver", ""))
                    Else
                        ' The first non-Ver field becomes the model name, whether or not it
                        ' contained "=". A file holding only Ver fields leaves ss empty, and the
                        ' model check below then rejects it.
                        ss = read_value
                        Exit Do
                    End If
                Loop

                ' version_weight is 1 when a Ver field with a positive value was found, otherwise
                ' 0. The data pass uses it to decide how many header fields to skip.
                If myver3 > 0 Then version_weight += 1

                Catch ex As Exception
                    ' Reached when Input fails or New Version rejects the text. The file is closed
                    ' by the Finally, and no model switch has happened yet.
                    MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                    Exit Sub
                Finally
                    FileClose(j)
                End Try
                ' Only these model names are accepted for the text format. Any other name goes to
                ' the error branch at the end.
                If ss = "HGM9220" Or ss = "HGM9210" Or ss = "HGM9310" Or ss = "HGM9320" Or ss = "HGM9410" Or ss = "HGM9420" Or ss = "HGM9510" Or ss = "HGM9520" _
                    Or ss = "HGM9610" Or ss = "HGM9620" Or ss = "HGM9560" Or ss = "HGM9580" Or ss = "HGM9120" Or _
                    ss = "HGM9310MPU(CAN)" Or ss = "HGM9320MPU(CAN)" Or ss = "HGM9530" Or ss = "HGM9540" Then
                    ' The model switch starts here, before any data is read. A later failure in
                    ' the data pass leaves the new model selected and the data read up to that
                    ' point in place.
                    InitValue(0) = ss
                    ' Each model is selected through its own menu item's click handler, the same
                    ' path as choosing it from the menu. This happens before the data pass, so the
                    ' values read next are written after the model switch, not before it.
                    Select Case InitValue(0)
                        Case "HGM9210"
                            ' PerformClick raises the item's Click event on this thread. The
                            ' switch therefore goes through the same handler as a menu click and
                            ' has finished before the data pass opens the file.
                            HGM9210MenuItem.PerformClick()
                        Case "HGM9220"
                            HGM9220MenuItem.PerformClick()
                        Case "HGM9310"
                            HGM9310MenuItem.PerformClick()
                        Case "HGM9320"
                            HGM9320MenuItem.PerformClick()
                        Case "HGM9410"
                            HGM9410MenuItem.PerformClick()
                        Case "HGM9420"
                            HGM9420MenuItem.PerformClick()
                        Case "HGM9510"
                            HGM9510MenuItem.PerformClick()
                        Case "HGM9520"
                            HGM9520MenuItem.PerformClick()
                        Case "HGM9610"
                            HGM9610MenuItem.PerformClick()
                        Case "HGM9620"
                            HGM9620MenuItem.PerformClick()
                        Case "HGM9560"
                            HGM9560MenuItem.PerformClick()
                        Case "HGM9580"
                            HGM9580MenuItem.PerformClick()
                        Case "HGM9120"
                            HGM9120MenuItem.PerformClick()
                        Case "HGM9310MPU(CAN)"
                            ' Both MPU(CAN) names have their own MPU menu items. The defaults for
                            ' slots 2522 to 2525 further down apply only to these two models.
                            HGM9310MPUMenuItem.PerformClick()
                        Case "HGM9320MPU(CAN)"
                            HGM9320MPUMenuItem.PerformClick()
                        Case "HGM9530"
                            ' These two models use menu items whose names end in
                            ' ToolStripMenuItem. The Case strings still match the header names
                            ' exactly.
                            HGM9530ToolStripMenuItem.PerformClick()
                        Case "HGM9540"
                            HGM9540ToolStripMenuItem.PerformClick()
                    End Select

                    ' Third open, for the data pass. It reads from the first field again, so the
                    ' Ver and model fields are met once more and skipped by the e_count test.
                    j = FreeFile()
                    FileOpen(j, myfile, OpenMode.Input)
                    Try
                    ' Data pass: the file is read from the start again. Fields are numbered into
                    ' IndataConfig by N, and the header fields are skipped by counting.
                    Do While Not EOF(j)  '行循环
                        Input(j, read_value)
                        ' Fields without "=" are ignored entirely here. They neither advance N nor
                        ' count toward the header skip.
                        If read_value.IndexOf("=") <> -1 Then
                            read_value = read_value.Substring(read_value.IndexOf("=") + 1)
                            ' The [PLC] marker ends the parameter section. After it, the file must
                            ' hold exactly the timer, counter and function entries, then a count,
                            ' then the logic bytes, in that order.
                            If read_value = "[PLC]" Then
                                ' Each loop reads as many fields as the array holds. A field
                                ' without "=" still uses up its index, and that element keeps its
                                ' previous value.
                                For i = 0 To PLC_Timer_Data.Length - 1
                                    ' The Inputs in the PLC block do not test EOF. If the file
                                    ' ends before the block is complete, Input throws and the
                                    ' Catch reports it, and the values read so far stay stored.
                                    Input(j, read_value)
                                    If read_value.IndexOf("=") <> -1 Then
                                        read_value = read_value.Substring(read_value.IndexOf("=") + 1)
                                        PLC_Timer_Data(i) = Val(read_value)
                                    End If
                                Next
                                ' Counter entries follow directly after the last timer entry. The
                                ' number of fields read, not any key, decides which array a field
                                ' goes to.
                                For i = 0 To PLC_Counter_Data.Length - 1
                                    Input(j, read_value)
                                    If read_value.IndexOf("=") <> -1 Then
                                        read_value = read_value.Substring(read_value.IndexOf("=") + 1)
                                        PLC_Counter_Data(i) = Val(read_value)
                                    End If
                                Next
                                ' Indices 10, 40, 70 and so on up to 580 (step 30, that is &HA +
                                ' 19 × &H1E = &H244) hold the 20 display strings. Those elements
                                ' of PLC_Function_Data are left unchanged.
                                For i = 0 To PLC_Function_Data.Length - 1
                                    Input(j, read_value)
                                    If read_value.IndexOf("=") <> -1 Then
                                        read_value = read_value.Substring(read_value.IndexOf("=") + 1)
                                        Select Case i
                                            Case &HA : Config_string.函数1显示字符串 = read_value
                                            Case &H28 : Config_string.函数2显示字符串 = read_value
                                            Case &H46 : Config_string.函数3显示字符串 = read_value
                                            Case &H64 : Config_string.函数4显示字符串 = read_value
                                            Case &H82 : Config_string.函数5显示字符串 = read_value
                                            Case &HA0 : Config_string.函数6显示字符串 = read_value
                                            Case &HBE : Config_string.函数7显示字符串 = read_value
                                            Case &HDC : Config_string.函数8显示字符串 = read_value
                                            Case &HFA : Config_string.函数9显示字符串 = read_value
                                            Case &H118 : Config_string.函数10显示字符串 = read_value
                                            Case &H136 : Config_string.函数11显示字符串 = read_value
                                            Case &H154 : Config_string.函数12显示字符串 = read_value
                                            Case &H172 : Config_string.函数13显示字符串 = read_value
                                            Case &H190 : Config_string.函数14显示字符串 = read_value
                                            Case &H1AE : Config_string.函数15显示字符串 = read_value
                                            Case &H1CC : Config_string.函数16显示字符串 = read_value
                                            Case &H1EA : Config_string.函数17显示字符串 = read_value
                                            Case &H208 : Config_string.函数18显示字符串 = read_value
                                            Case &H226 : Config_string.函数19显示字符串 = read_value
                                            ' PLC_Function_Data needs more than 580 elements for
                                            ' the 20th string to be reached. With fewer, the loop
                                            ' ends first and the later strings keep their earlier
                                            ' values.
                                            Case &H244 : Config_string.函数20显示字符串 = read_value
                                            ' Every other index is numeric. A field without "="
                                            ' skips this Select altogether, so a string index
                                            ' whose field lacks "=" keeps its old string as well.
                                            Case Else : PLC_Function_Data(i) = Val(read_value)
                                        End Select
                                    End If
                                Next

                                ' The count field is read without checking for "=". A field
                                ' without one is passed to Val whole.
                                Input(j, read_value)
                                read_value = read_value.Substring(read_value.IndexOf("=") + 1)
                                ' An empty or non-numeric count gives 0, so no logic rows are
                                ' read.
                                PLC_Count = Val(read_value)
                                ' A count of 0 or less reads no logic bytes and leaves
                                ' PLC_Logic_Data unchanged.
                                If PLC_Count > 0 Then
                                    ' Each logic row is 16 bytes. For example, PLC_Count = 3 reads
                                    ' 48 byte fields, and row 1 starts at m_plc(16).
                                    Dim m_plc(PLC_Count * 16 - 1) As Byte
                                    ' m_plc is a new array, so a byte field without "=" leaves 0
                                    ' in it rather than an old value, and that 0 is copied into
                                    ' the logic table. A value outside 0 to 255 cannot become a
                                    ' Byte and throws, which the Catch reports.
                                    For i = 0 To PLC_Count * 16 - 1
                                        Input(j, read_value)
                                        If read_value.IndexOf("=") <> -1 Then
                                            read_value = read_value.Substring(read_value.IndexOf("=") + 1)
                                            m_plc(i) = Val(read_value)
                                        End If
                                    Next
                                    ' The flat byte list is copied row by row into PLC_Logic_Data.
                                    ' That array must have at least PLC_Count rows and 16 columns.
                                    For i = 0 To PLC_Count - 1
                                        ' Reusing N as the column index does not disturb the data
                                        ' pass, because the Exit Do below ends that pass right
                                        ' after this copy.
                                        For N = 0 To 15
                                            ' Row i, column N takes flat byte i*16+N. For example,
                                            ' with PLC_Count = 3, row 2 column 5 reads m_plc(37).
                                            PLC_Logic_Data(i, N) = m_plc(i * 16 + N)
                                        Next
                                    Next
                                End If
                                ' Nothing after the PLC block is read.
                                Exit Do
                            Else
                                ' The first version_weight + 1 fields with "=" are the header and
                                ' are skipped. With a Ver field, e_count goes 0→1→2 over the Ver
                                ' and model fields, and data begins at the third field. Without
                                ' one, only the model field is skipped.
                                If e_count > version_weight Then
                                    ' Files from 2.0 onward carry display text at the offsets
                                    ' below. Older files get empty strings there.
                                    If version_value.CompareTo(New Version("2.0")) >= 0 Then
                                        ' ss takes the text after "=" unchanged, so a text offset
                                        ' receives whatever the field held, digits included.
                                        ss = read_value
                                    Else
                                        ' In pre-2.0 files, every text offset that is reached is
                                        ' written with an empty string, so such a file clears
                                        ' display text left from an earlier load.
                                        ss = ""
                                    End If
                                    ' Reset for every field. Only the offsets that set it to 9
                                    ' change how far N advances.
                                    start_write_weight = 0
                                    If version_value.CompareTo(New Version("2.0")) = 0 And N = 284 Then
                                        N = 284 '用于调试
                                    End If
                                    ' At these offsets the field is text. In 2.0+ files, N then
                                    ' jumps 9 slots plus the usual 1, and no number is written.
                                    ' For example, the text at N = 317 leaves N at 327 for the
                                    ' next field.
                                    If N = 317 Then
                                        ' The sensor text offsets are unevenly spaced: 317, 368,
                                        ' 411, 458 and 501, which are gaps of 51, 43, 47 and 43.
                                        Config_string.传感器1字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 368 Then
                                        Config_string.传感器2字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 411 Then
                                        Config_string.传感器3字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 458 Then
                                        Config_string.传感器4字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 501 Then
                                        Config_string.传感器5字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 516 Then
                                        ' The digital input texts sit at 516 + 15k, so input 12 is
                                        ' at 516 + 15 × 11 = 681. In 2.0+ files each text advances
                                        ' N by 10, which leaves 5 numeric fields before the next
                                        ' text: 526 to 530.
                                        Config_string.开关量输入口1显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 531 Then
                                        Config_string.开关量输入口2显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 546 Then
                                        Config_string.开关量输入口3显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 561 Then
                                        Config_string.开关量输入口4显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 576 Then
                                        Config_string.开关量输入口5显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 591 Then
                                        Config_string.开关量输入口6显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 606 Then
                                        Config_string.开关量输入口7显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 621 Then
                                        Config_string.开关量输入口8显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 636 Then
                                        Config_string.开关量输入口9显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 651 Then
                                        Config_string.开关量输入口10显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 666 Then
                                        Config_string.开关量输入口11显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 681 Then
                                        Config_string.开关量输入口12显示字符串 = ss
                                        start_write_weight = 9
                                    ElseIf N = 696 Then
                                        If version_value.CompareTo(New Version("5.0.1.4")) > 0 Then
                                            Config_string.开关量输入口13显示字符串 = ss
                                            start_write_weight = 9
                                        Else
                                            N = 706
                                        End If
                                    ElseIf N = 1676 Then
                                        ' A value of exactly 8224 in these string slots is treated
                                        ' as empty. These offsets leave start_write_weight at 0,
                                        ' so in 2.0+ files the slot also receives Val of the text,
                                        ' and N advances by only one.
                                        If ss = "8224" Then ss = ""
                                        ' The module 1 strings sit at 1676 + 43k for k = 0 to 9,
                                        ' so the last one is at 1676 + 43 × 9 = 2063.
                                        Config_string.扩展AIN24模块1可编程传感器15显示字符串 = ss
                                    ElseIf N = 1719 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器16显示字符串 = ss
                                    ElseIf N = 1762 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器17显示字符串 = ss
                                    ElseIf N = 1805 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器18显示字符串 = ss
                                    ElseIf N = 1848 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器19显示字符串 = ss
                                    ElseIf N = 1891 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器20显示字符串 = ss
                                    ElseIf N = 1934 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器21显示字符串 = ss
                                    ElseIf N = 1977 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器22显示字符串 = ss
                                    ElseIf N = 2020 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器23显示字符串 = ss
                                    ElseIf N = 2063 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块1可编程传感器24显示字符串 = ss
                                    ElseIf N = 2114 Then
                                        If ss = "8224" Then ss = ""
                                        ' Module 2 repeats the pattern from 2114: 2114 + 43 × 9 =
                                        ' 2501. The 8224 test compares text, so only that exact
                                        ' field is blanked, not 8224.0 or a padded form.
                                        Config_string.扩展AIN24模块2可编程传感器15显示字符串 = ss
                                    ElseIf N = 2157 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器16显示字符串 = ss
                                    ElseIf N = 2200 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器17显示字符串 = ss
                                    ElseIf N = 2243 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器18显示字符串 = ss
                                    ElseIf N = 2286 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器19显示字符串 = ss
                                    ElseIf N = 2329 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器20显示字符串 = ss
                                    ElseIf N = 2372 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器21显示字符串 = ss
                                    ElseIf N = 2415 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器22显示字符串 = ss
                                    ElseIf N = 2458 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器23显示字符串 = ss
                                    ElseIf N = 2501 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN24模块2可编程传感器24显示字符串 = ss
                                        '------------------------------------------------------------------20110819
                                    ElseIf N = 1366 Then
                                        If ss = "8224" Then ss = ""
                                        ' The expansion input strings sit at 1366 + 15k for k = 0
                                        ' to 15, ending at 1366 + 15 × 15 = 1591. The order of the
                                        ' ElseIf tests does not matter, because each one tests a
                                        ' single exact N.
                                        Config_string.扩展输入口1显示字符串 = ss
                                    ElseIf N = 1381 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口2显示字符串 = ss
                                    ElseIf N = 1396 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口3显示字符串 = ss
                                    ElseIf N = 1411 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口4显示字符串 = ss
                                    ElseIf N = 1426 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口5显示字符串 = ss
                                    ElseIf N = 1441 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口6显示字符串 = ss
                                    ElseIf N = 1456 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口7显示字符串 = ss
                                    ElseIf N = 1471 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口8显示字符串 = ss
                                    ElseIf N = 1486 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口9显示字符串 = ss
                                    ElseIf N = 1501 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口10显示字符串 = ss
                                    ElseIf N = 1516 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口11显示字符串 = ss
                                    ElseIf N = 1531 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口12显示字符串 = ss
                                    ElseIf N = 1546 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口13显示字符串 = ss
                                    ElseIf N = 1561 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口14显示字符串 = ss
                                    ElseIf N = 1576 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口15显示字符串 = ss
                                    ElseIf N = 1591 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展输入口16显示字符串 = ss
                                        '------------------------------------------------------------------2013-01-28
                                    ElseIf N = 2896 Then
                                        If ss = "8224" Then ss = ""
                                        ' The strings at 2896 to 2966 are only 10 apart. In 2.0+
                                        ' files each is also stored as Val of its text, so a name
                                        ' that starts with digits puts that number in the slot.
                                        Config_string.扩展AIN8模块可编程传感器1显示字符串 = ss
                                    ElseIf N = 2906 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器2显示字符串 = ss
                                    ElseIf N = 2916 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器3显示字符串 = ss
                                    ElseIf N = 2926 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器4显示字符串 = ss
                                    ElseIf N = 2936 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器5显示字符串 = ss
                                    ElseIf N = 2946 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器6显示字符串 = ss
                                    ElseIf N = 2956 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器7显示字符串 = ss
                                    ElseIf N = 2966 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.扩展AIN8模块可编程传感器8显示字符串 = ss
                                    ElseIf N = 3011 Then
                                        If ss = "8224" Then ss = ""
                                        ' The EXP_AIN8_Normal strings go back to 43-slot spacing:
                                        ' 3011 + 43 × 7 = 3312.
                                        Config_string.EXP_AIN8_Normal_1 = ss
                                    ElseIf N = 3054 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_2 = ss
                                    ElseIf N = 3097 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_3 = ss
                                    ElseIf N = 3140 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_4 = ss
                                    ElseIf N = 3183 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_5 = ss
                                    ElseIf N = 3226 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_6 = ss
                                    ElseIf N = 3269 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_7 = ss
                                    ElseIf N = 3312 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.EXP_AIN8_Normal_8 = ss
                                        '------------------------------------------------------------------20170301
                                    ElseIf N = 3357 Then
                                        If ss = "8224" Then ss = ""
                                        ' The MIO14_2 offsets are the MIO14_1 offsets plus 217.
                                        ' For example, 3357 + 217 = 3574 and 3529 + 217 = 3746.
                                        Config_string.MIO14_1传感器1字符串 = ss
                                    ElseIf N = 3400 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1传感器2字符串 = ss
                                    ElseIf N = 3415 Then
                                        If ss = "8224" Then ss = ""
                                        ' MIO14_1 inputs 1 to 6 sit at 3415 + 15k, ending at 3490.
                                        ' Its next string follows at 3529.
                                        Config_string.MIO14_1输入口1字符串 = ss
                                    ElseIf N = 3430 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1输入口2字符串 = ss
                                    ElseIf N = 3445 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1输入口3字符串 = ss
                                    ElseIf N = 3460 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1输入口4字符串 = ss
                                    ElseIf N = 3475 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1输入口5字符串 = ss
                                    ElseIf N = 3490 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1输入口6字符串 = ss
                                    ElseIf N = 3529 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_1转速字符串 = ss
                                    ElseIf N = 3574 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2传感器1字符串 = ss
                                    ElseIf N = 3617 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2传感器2字符串 = ss
                                    ElseIf N = 3632 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2输入口1字符串 = ss
                                    ElseIf N = 3647 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2输入口2字符串 = ss
                                    ElseIf N = 3662 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2输入口3字符串 = ss
                                    ElseIf N = 3677 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2输入口4字符串 = ss
                                    ElseIf N = 3692 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2输入口5字符串 = ss
                                    ElseIf N = 3707 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2输入口6字符串 = ss
                                    ElseIf N = 3746 Then
                                        If ss = "8224" Then ss = ""
                                        Config_string.MIO14_2转速字符串 = ss
                                    End If

                                    ' 2.0+ files store numbers through Val, so non-numeric text
                                    ' becomes 0 and "12abc" becomes 12. Older files store the raw
                                    ' field text in the slot.
                                    If version_value.CompareTo(New Version("2.0")) >= 0 Then
                                        ' Pre-2.0 files ignore start_write_weight. A text offset
                                        ' stores the raw text in its slot, and N advances by one,
                                        ' like any other field.
                                        N += start_write_weight
                                        If start_write_weight = 0 Then
                                            ' Numeric fields in 2.0+ files. At a text offset with
                                            ' weight 9 nothing is stored, so the text slot and the
                                            ' 9 slots after it keep their previous values.
                                            IndataConfig(N) = Val(read_value)
                                        End If
                                    Else : IndataConfig(N) = read_value
                                    End If
                                    ' These remaps run after the current field is stored. For a
                                    ' file older than the given version, each one moves N so that
                                    ' later fields land where the current layout expects them. N
                                    ' += 1 follows, so N = 690 → 695 sends the next field to 696.
                                    ' Each test matches one exact N, so a remap only fires if N
                                    ' actually reaches that value. Stepping past it through a
                                    ' 9-slot jump means it never fires.
                                    If version_value.CompareTo(New Version("5.0.1.4")) <= 0 And N = 690 Then
                                        N = 695
                                    End If
                                    ' Slot 2515 does not exist in these files. It is given the
                                    ' value 1, and the next field goes to 2516.
                                    If version_value.CompareTo(New Version("5.4.0.9")) < 0 And N = 2514 Then
                                        ' Slot 2514 holds the file's field, and 2515 holds the
                                        ' fixed 1. This happens only when N lands on 2514 exactly.
                                        N = 2515
                                        IndataConfig(N) = 1
                                    End If
                                    If version_value.CompareTo(New Version("5.7.0.2")) < 0 And N = 1337 Then
                                        N = 1358
                                    End If
                                    ' Both sides of Or are evaluated. InitValue(0) was set from
                                    ' the header before the data pass began.
                                    If (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)") Then
                                        If version_value.CompareTo(New Version("5.7.0.3")) < 0 And N = 2525 Then
                                            ' The four defaults overwrite 2522 to 2525, including
                                            ' the value just read into 2525. N is not moved, so
                                            ' the next field still goes to 2526.
                                            IndataConfig(2522) = 1
                                            IndataConfig(2523) = 100
                                            IndataConfig(2524) = 150
                                            IndataConfig(2525) = 5
                                        End If
                                    End If
                                    If version_value.CompareTo(New Version("5.9.1.3")) < 0 And N = 940 Then
                                        N = 948
                                    End If

                                    ' The checks run in sequence. Once 76 has been moved to 82,
                                    ' the later tests for 78 and 79 no longer match. In effect,
                                    ' each version range skips to 82 from the last slot it
                                    ' actually has.
                                    If version_value.CompareTo(New Version("6.1.1.4")) < 0 And N = 76 Then
                                        N = 82
                                    End If
                                    If version_value.CompareTo(New Version("6.1.1.4")) < 0 And N = 147 Then
                                        N = 148
                                    End If
                                    If version_value.CompareTo(New Version("6.1.1.5")) < 0 And N = 78 Then
                                        N = 82
                                    End If
                                    If version_value.CompareTo(New Version("6.1.4.2")) < 0 And N = 79 Then
                                        N = 82
                                    End If
                                    If version_value.CompareTo(New Version("6.1.4.5")) < 0 And N = 1091 Then
                                        N = 1092
                                    End If
                                    If version_value.CompareTo(New Version("6.2.1.0")) < 0 And N = 3321 Then
                                        N = 3755
                                    End If
                                    ' The normal advance. Every stored field moves N by one on top
                                    ' of any remap above.
                                    N += 1
                                Else
                                    ' Counts header fields until the skip threshold is passed.
                                    e_count += 1
                                End If
                            End If
                        End If
                    Loop
                    Catch ex As Exception
                        ' Any failure in the data pass lands here after the model switch. Values
                        ' stored before the failure stay in place, and ReadWriteFlag is not set.
                        MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                        Exit Sub
                    Finally
                        ' Closes the file on success, on error, and after the Exit Do that follows
                        ' the PLC block.
                        FileClose(j)
                    End Try

                    ' Runs only when the data pass finished without an exception, after the file
                    ' has been closed.
                    Config_string.GSM站点信息 = ReadValueDes(&H28)

                    ' Set only after a successful text-format load.
                    ReadWriteFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                Else
                    ' Unknown model name: the file path display is cleared, and no parameters are
                    ' read.
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                    FileClose(j)
                    Exit Sub
                End If
            Else
                ' XML format. Every failure inside the Try, including a missing ConName node
                ' (SelectSingleNode returns Nothing and Root.InnerText then throws), ends with the
                ' same file type message.
                Dim Doc As New Xml.XmlDocument
                Dim Root As Xml.XmlNode
                Dim Mytext As String
                Try
                    ' Doc.Load parses the whole file. A file that contained <Controller> but is
                    ' not well-formed XML throws here.
                    Doc.Load(myopen.FileName)
                    ' "//ConName" matches the first ConName element anywhere in the document.
                    Root = Doc.SelectSingleNode("//ConName")
                    ' InnerText is not trimmed, so a name with surrounding spaces matches no Case
                    ' and is rejected.
                    Mytext = Root.InnerText
                    ' Each case builds a new controller and reloads the tree only when the model
                    ' name differs from InitValue(0). Otherwise, the existing controller is
                    ' reused.
                    Select Case Mytext
                        ' Every Case follows the same pattern: set InitValue(0), build the
                        ' controller with that name and True, then load the tree. Only the class
                        ' differs, and the file's name must match the Case text exactly.
                        Case "HES9510"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HES9510.HES9510(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HES7120-PV"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM9510N/HV", "HGM9520N/HV", "HGM9510N", "HGM9520N"
                            ' Short names are mapped to their full names first. This way
                            ' InitValue(0) matches the name the controller was built with, and
                            ' reopening a short-named file does not rebuild it.
                            If Mytext = "HGM9510N" Then
                                Mytext = "HGM9510N/HV"
                            End If
                            If Mytext = "HGM9520N" Then
                                Mytext = "HGM9520N/HV"
                            End If
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' The /HV names and the short names build the same class, and the
                                ' class always receives the full name.
                                CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM9510N-CHP", "HGM9520N-CHP"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' The -CHP variants get their own class, separate from the
                                ' HGM9500N case above.
                                CurrentContr = New HGM9500N_CHP.HGM9500N_CHP(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM9410N/LT", "HGM9420N/LT"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' Same class and same name test as the binary-header branch. A
                                ' model opened one way and then the other is therefore not
                                ' rebuilt.
                                CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM3020"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM3020.HGM3020(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        ' Both names are stored as "HGM9530N/HMB9700", so either form of the file
                        ' matches the controller already loaded.
                        Case "HGM9530N/HMB9700", "HGM9530N"
                            If InitValue(0) <> "HGM9530N/HMB9700" Then
                                InitValue(0) = "HGM9530N/HMB9700"
                                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        ' Both forms are stored as the combined name, as with the 9530N case
                        ' above.
                        Case "HGM1791/HGM1791CAN", "HGM1791"
                            If InitValue(0) <> "HGM1791/HGM1791CAN" Then
                                InitValue(0) = "HGM1791/HGM1791CAN"
                                CurrentContr = New HGM1791.HGM1791(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM1791LT/HGM1791LT-CAN", "HGM1791LT"
                            If InitValue(0) <> "HGM1791LT/HGM1791LT-CAN" Then
                                InitValue(0) = "HGM1791LT/HGM1791LT-CAN"
                                ' The LT variant follows the same combined-name rule, with
                                ' HGM1791LT/HGM1791LT-CAN as the stored name.
                                CurrentContr = New HGM1791LT.HGM1791LT(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HPC9800"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' A file naming HPC9800 builds an HGM9800N controller under the
                                ' name HPC9800.
                                CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM7110N", "HGM7120N"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        ' This name fits two controller classes. The user confirms through
                        ' FrmWarning1, where answering No cancels the open, and Cmd.Choose61 then
                        ' picks HGM6100N or HGM6100CAN. InitValue(0) is set to the chosen class's
                        ' own name, not the name in the file.
                        Case "HGM6110N/NC/CAN", "HGM6120N/NC/CAN"
                            ' FrmWarning1 is shown modally. Any result other than No continues,
                            ' including closing the window.
                            Dim frmwarn3 As New NorleNix.FrmWarning1
                            If frmwarn3.ShowDialog() = Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            ' Choose61 is read only after the dialog has closed.
                            If NorleNix.Common.Cmd.Choose61 = "HGM6100N" Then
                                ' InStr returns a 1-based position, or 0 when there is no match.
                                ' Any name containing 6110 picks the 6110 form, and the other
                                ' listed name picks the 6120 form.
                                If InStr(Mytext, "6110") > 0 Then
                                    If InitValue(0) <> "HGM6110N/NC" Then
                                        InitValue(0) = "HGM6110N/NC"
                                        CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
                                        CurrentContr.LoadTree(Me.TreeView1)
                                    End If
                                Else
                                    If InitValue(0) <> "HGM6120N/NC" Then
                                        InitValue(0) = "HGM6120N/NC"
                                        CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
                                        CurrentContr.LoadTree(Me.TreeView1)
                                    End If
                                End If
                            ElseIf NorleNix.Common.Cmd.Choose61 = "HGM6100CAN" Then
                                If InStr(Mytext, "6110") > 0 Then
                                    If InitValue(0) <> "HGM6110CAN" Then
                                        InitValue(0) = "HGM6110CAN"
                                        CurrentContr = New HGM6100CAN.HGM6100CAN(InitValue(0), True)
                                        CurrentContr.LoadTree(Me.TreeView1)
                                    End If
                                Else
                                    If InitValue(0) <> "HGM6120CAN" Then
                                        InitValue(0) = "HGM6120CAN"
                                        CurrentContr = New HGM6100CAN.HGM6100CAN(InitValue(0), True)
                                        CurrentContr.LoadTree(Me.TreeView1)
                                    End If
                                End If
                            End If
                        Case "HGM6110N/NC", "HGM6120N/NC"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' Files that already name the N/NC form skip the dialog and go
                                ' straight to HGM6100N.
                                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM6110N/NC-5", "HGM6120N/NC-5"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' The -5 variants use their own class, separate from the plain
                                ' N/NC case above.
                                CurrentContr = New HGM6100N_5.HGM6100N_5(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM6110CAN", "HGM6120CAN"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM6100CAN.HGM6100CAN(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM6110N/CAN-4G", "HGM6120N/CAN-4G", "HGM6110N/NC/CAN-4G", "HGM6120N/NC/CAN-4G"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' All four 4G spellings share one class, but each is kept as its
                                ' own InitValue(0). Switching between two of them therefore
                                ' rebuilds the controller.
                                CurrentContr = New HGM6100N_4G.HGM6100N_4G(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM6110LT", "HGM6120LT"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM6110Z", "HGM6120Z"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM6100Z.HGM6100Z(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM410N", "HGM420N"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM1790N"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM1790CAN"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM1790CAN.HGM1790CAN(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN", "HGM4010N", "HGM4020N"
                            If Mytext = "HGM4010N" Then
                                ' As in the 9510N case, short names are widened before the
                                ' comparison: HGM4010N becomes HGM4010N/NC/CAN.
                                Mytext = "HGM4010N/NC/CAN"
                            End If
                            If Mytext = "HGM4020N" Then
                                Mytext = "HGM4020N/NC/CAN"
                            End If
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM4010N/NC-5", "HGM4020N/NC-5"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM4000N_5.HGM4000N_5(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM3020"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM3020.HGM3020(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM4010N-DC"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' HGM4010N-DC has its own class, separate from the HGM4000N case
                                ' above.
                                CurrentContr = New HGM4010N_DC.HGM4010N_DC(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM4100LT"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM4100Z"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM4100Z.HGM4100Z(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM7220S", "HGM7220N"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGMS61"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' HGMS61 files are loaded with the HGMS62 controller class, under
                                ' the name HGMS61.
                                CurrentContr = New HGMS62.HGMS62(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGMS62"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' HGMS62 uses the same class as HGMS61. Switching between the two
                                ' names still rebuilds the controller, because the stored names
                                ' differ.
                                CurrentContr = New HGMS62.HGMS62(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "EP4300"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New EP4300.EP4300(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HES9570"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HES9570.HES9570(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HMU8-9570"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HMU8_9570.HMU89570(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM9700"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New HGM9700.HGM9700(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "HGM8510-M"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' HGM8510-M builds the HGM8510 class. The title code further down
                                ' also treats this name separately.
                                CurrentContr = New HGM8510.HGM8510(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "PCC95"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New PCC95.PCC95(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "EP4301"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                CurrentContr = New EP4301.EP4301(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case "DALLETOR-SWT"
                            If InitValue(0) <> Mytext Then
                                InitValue(0) = Mytext
                                ' A file naming DALLETOR-SWT builds the DALLETOR class and keeps
                                ' the full name in InitValue(0).
                                CurrentContr = New DALLETOR.DALLETOR(InitValue(0), True)
                                CurrentContr.LoadTree(Me.TreeView1)
                            End If
                        Case Else
                            ' An unknown name leaves the current controller and tree untouched,
                            ' because no Case ran.
                            MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                            Exit Sub
                    End Select
                    ' The controller has already been switched when this runs. A failed load
                    ' leaves the new controller and its tree in place.
                    If CurrentContr.LoadFile(myopen.FileName) = False Then
                        ' LoadFile receives the path, not the Doc parsed above.
                        MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                        Exit Sub
                    End If
                    ' ComCheck runs only on this XML path, after a successful load. The
                    ' binary-header path above does not call it.
                    ComCheck()
                    Me.ToolStripTextBox4.Text = myopen.FileName
                    Me.ToolStripTextBox4.Visible = True
                    Me.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                    Me.ToolStripLabel4.Visible = True
                    ' This model shows a fixed title instead of ContrConfigName.
                    If InitValue(0) = "HGM8510-M" Then
                        ' Fixed title: "iGMP6-HGM8510  V" followed by the product version, without
                        ' the -M suffix.
                        Me.Text = "iGMP6-HGM8510" & "  V" & Application.ProductVersion
                    Else
                        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
                    End If
                Catch ex As Exception
                    ' Any exception in parsing, building the controller or loading is reported as
                    ' a file type error, and the window title and path display are left unchanged.
                    MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                    ' Exit Sub still runs the Finally below.
                    Exit Sub
                Finally
                    ' Runs on every way out of the Try, including the Exit Sub calls in the Select
                    ' and in the Catch.
                    Doc = Nothing
                End Try
            End If
        End If
    End Sub

End Class
