' Moves display strings between Config_string and the 16-bit words of BigConfig blocks, erases
' font flash areas before a rewrite, and gathers characters for a font table. string_Conversion_A
' packs a string into words: a narrow character takes one byte, and any other character takes a
' two-byte table index whose lead byte is 0xFA or above. string_Conversion_B reverses this with
' the same tables, and Config_string_Conversion_A and _B apply the pair to fixed slots.
' string2Config and stringFromConfig are a separate pair that store UTF-8 bytes ended by a zero
' byte. Option Compare Text makes the InStr lookups in string_Conversion_A ignore case.
Option Compare Text

Imports NorleNix.Common
Imports NorleNix.Common.CommonClass
Imports NorleNix.Common.SpecialFormat

Module HGM9800NMain_F
    '#################################################################
    ' 根据需要写入的内容，对文字库进行合理地擦除'
    '#################################################################
    Public Sub ClrFlashZK()
        ' WriteChinese is tested before WriteOther, so when both are set only the Chinese area is
        ' erased. Each address gets one call with 0 and one with 1 as the fourth argument. The
        ' first False return sets WorkNum to zero and skips every later call.
        If ComCmd.WConfig Then
            ProgressBar.Value = 10
        Else
            ProgressBar.Value = 35
        End If
        If WriteChinese = True Then '擦出汉字库'
            Dim k As Integer
            ' k = 0 and 1 give Chinese_Addr + 6144 and Chinese_Addr + 8192. The 3 × 2048 offset
            ' keeps this routine away from the span that starts at Chinese_Addr.
            For k = 0 To 1
                If ReadWriteZiKu(0, 9, Chinese_Addr + 2048 * 3 + 2048 * k, &H0S, "0", False, 0, 0) = False Then
                    WorkNum = &H0S
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, Chinese_Addr + 2048 * 3 + 2048 * k, &H1S, "0", False, 0, 0) = False Then
                    WorkNum = &H0S
                    Exit Sub
                End If
            Next k
        ElseIf WriteOther = True Then    '擦出英文、标签、菜单'
            If ReadWriteZiKu(0, 9, Other_Addr, &H0S, "0", False, 0, 0) = False Then
                WorkNum = &H0S
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, Other_Addr, &H1S, "0", False, 0, 0) = False Then
                WorkNum = &H0S
                Exit Sub
            End If
        End If
    End Sub
    '#################################################################
    '配置字符串到大数组中的转换
    '#################################################################

    Public Sub Config_string_Conversion_A() '将字符串转换到BigConfig

        ' Each string goes through WriteZiKu and is then packed into ten words (20 bytes) at a
        ' fixed offset. These nine offsets must match the ones Config_string_Conversion_B reads.
        ByteNum = ""
        WriteZiKu(Config_string.传感器4字符串, True, 22)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_2000, &HAE, &HA)

        WriteZiKu(Config_string.传感器5字符串, True, 22)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_2000, &HD9, &HA)


        ' Input strings sit 15 words apart in BigConfig_2500: 5, 20, 35, 50, 65, 80 and 95.
        WriteZiKu(Config_string.开关量输入口1显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_2500, &H5, &HA)

        WriteZiKu(Config_string.开关量输入口2显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_2500, &H14, &HA)

        WriteZiKu(Config_string.开关量输入口3显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_2500, &H23, &HA)

        WriteZiKu(Config_string.开关量输入口4显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_2500, &H32, &HA)

        WriteZiKu(Config_string.开关量输入口5显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_2500, &H41, &HA)

        WriteZiKu(Config_string.开关量输入口6显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, BigConfig_2500, &H50, &HA)

        WriteZiKu(Config_string.开关量输入口7显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, BigConfig_2500, &H5F, &HA)

    End Sub
    '#################################################################
    '大数组中的配置转换到字符串'
    '#################################################################
    Public Sub Config_string_Conversion_B() '将BigConfig转换到字符串'

        ' Each field is rebuilt from the same offset and ten-word length that
        ' Config_string_Conversion_A wrote. It comes back trimmed, and it reads the same only if
        ' the character tables have not changed in between.
        Config_string.传感器4字符串 = Trim(string_Conversion_B(BigConfig_2000, &HAE, &HA))
        Config_string.传感器5字符串 = Trim(string_Conversion_B(BigConfig_2000, &HD9, &HA))


        Config_string.开关量输入口1显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H5, &HA))

        Config_string.开关量输入口2显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H14, &HA))

        Config_string.开关量输入口3显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H23, &HA))

        Config_string.开关量输入口4显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H32, &HA))

        Config_string.开关量输入口5显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H41, &HA))

        Config_string.开关量输入口6显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H50, &HA))

        Config_string.开关量输入口7显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H5F, &HA))

    End Sub
    ''' <summary>
    ''' Packs inString into Length words from ConfigList(Start), two bytes per word, with the
    ''' earlier byte in the low half. A character is wide when AscW is 0xFA or more, or when Asc is
    ''' negative. A wide character becomes two bytes from its table index n: lead 0xFA + n \ 256 and
    ''' trail n Mod 256. Every other character becomes a single Asc byte. Unused words are filled
    ''' with spaces, and an empty string gives Length words of 0x2020.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UShort, ByVal Length As UShort)
        Dim i As Int16
        Dim j As Int16
        Dim dependFlag As Int16
        Dim ContentStr As String
        Dim dependFlag1 As UShort
        Dim dependFlag2 As UShort
        Dim index As UShort

        ' &H1FF lies above any byte value, so it marks an empty slot. tempdependFlag2 holds a byte
        ' that is waiting for the high half of its word.
        Dim tempdependFlag2 As UShort = &H1FF    '预存相同的Byte'

        dependFlag = 0: dependFlag1 = &H1FF: dependFlag2 = &H1FF
        If Len(inString) > 0 Then
            For i = 1 To CShort(Len(inString))
                ContentStr = Mid(inString, i, 1)
                If AscW(ContentStr) >= &HFA Or Asc(ContentStr) < 0 Then     'FA=250
                    ' The count of wide characters lets the padding loop work out how many bytes
                    ' were used.
                    dependFlag = dependFlag + 1    '所需数量'
                    ' Tables are searched in the order StrWord, OtherStrWord, LabelStrWord, and
                    ' each position is shifted by the lengths of the earlier tables. When the
                    ' OtherStrWord search fails, InStr gives 0 and the sum equals Len(StrWord),
                    ' which the next test detects.
                    dependFlag2 = InStr(StrWord, ContentStr)   '在文字表中的位置'
                    If (dependFlag2 = 0) Then
                        dependFlag2 = InStr(OtherStrWord, ContentStr) + Len(StrWord)
                        If (dependFlag2 = Len(StrWord)) Then
                            dependFlag2 = InStr(LabelStrWord, ContentStr)
                            If dependFlag2 <> 0 Then dependFlag2 = dependFlag2 + Len(StrWord) + Len(OtherStrWord)
                        End If
                    End If

                    ' Example: combined position 301 gives n = 300, trail 300 Mod 256 = 44 and
                    ' lead 0xFA + 1 = 0xFB. A character found in no table is stored as two spaces.
                    If dependFlag2 = 0 Then
                        dependFlag2 = &H20  '32'
                        dependFlag1 = dependFlag2
                    Else
                        dependFlag2 = dependFlag2 - 1
                        dependFlag1 = dependFlag2 Mod 256
                        dependFlag2 = &HFA + dependFlag2 \ 256
                    End If
                Else
                    dependFlag2 = Asc(ContentStr)
                    dependFlag1 = &H1FF
                End If
                ' With no byte waiting, the first byte moves into the low half and the second
                ' byte, if any, into dependFlag2. A narrow character therefore writes nothing yet
                ' and waits for the next byte.
                If (tempdependFlag2 = &H1FF) Then
                    tempdependFlag2 = dependFlag2
                    dependFlag2 = dependFlag1
                    dependFlag1 = &H1FF

                End If
                If dependFlag2 <> &H1FF Then
                    ' In the last word a lead byte in the high half is written as a space.
                    If index = Length - 1 Then
                        ' This applies only when a byte is already waiting, so the lead byte would
                        ' fill the last high half while its trail byte has no room. A space is
                        ' stored instead, and the character is dropped.
                        If dependFlag2 >= &HFA And dependFlag1 <> &H1FF Then
                            dependFlag2 = &H20
                        End If
                    End If
                    ' Example: "AB" gives 0x4241, with A in the low byte.
                    Config.ConfigList(Start + index).IndataValue = CUShort(dependFlag2 << 8) + tempdependFlag2
                    ' Once the last word is written the method returns, dropping any remaining
                    ' characters and skipping the padding loop.
                    If index >= Length - 1 Then Exit Sub
                    ' The leftover trail byte, or the empty marker, becomes the low half of the
                    ' next word.
                    tempdependFlag2 = dependFlag1
                    dependFlag2 = &H1FF
                    dependFlag1 = &H1FF
                    index = index + 1

                End If
            Next i
            ' A byte still waiting after the loop becomes the low half of the first padding word;
            ' otherwise that word starts with a space.
            If tempdependFlag2 = &H1FF Then
                tempdependFlag2 = &H20   '32
            End If
            dependFlag2 = &H20    '32
            dependFlag1 = &H20    '32
            ' After the loop, i is Len + 1, so j starts one past the number of bytes used and a
            ' word is written at each even j up to 2 × Length. Example: "AB" in 10 words uses 2
            ' bytes, so j runs 3 to 20 and the nine even values fill words 1 to 9 with 0x2020.
            For j = CShort(i + dependFlag) To CShort(Length * 2)
                If (j - 1) Mod 2 = 1 Then
                    Config.ConfigList(Start + index).IndataValue = CUShort(dependFlag2 << 8) + tempdependFlag2
                    index = index + 1
                    tempdependFlag2 = &H20    '32
                End If
            Next j
        Else
            For i = 0 To Length - 1
                Config.ConfigList(Start + i).IndataValue = &H2020
            Next i
        End If
    End Sub
    '#################################################################
    '    Function: string_Conversion_B'
    '    '功能：将Config大数组的内容转换到字符串中，类似于string_Conversion_A'
    '#################################################################
    Public Function string_Conversion_B(ByRef Config As BigConfig, ByVal Start As Short, ByVal Length As Short) As String


        ' Swaps each word's halves so the first (low) byte lands in the high half of chackFlag,
        ' then decodes bytes in stored order. dependFlag1 keeps a lead byte that ended the
        ' previous word; zero means nothing is waiting. The result is trimmed, which removes the
        ' padding spaces written by string_Conversion_A.
        Dim i As Byte = 0
        Dim chackFlag As UShort = 0  '前一个字节； 快速检验标志'
        Dim dependFlag1 As UShort = 0    '当前一个字节ASCII=250时,储存之，用于和下一个字节共同求序号'
        Dim FlagNum As UShort
        Dim ContentStr As String = ""
        Dim Content As String
        Dim tempContent As UShort = 0   '预先存储Config中的内容'

        For i = 0 To Length - 1

            tempContent = Config.ConfigList(Start + i).IndataValue
            chackFlag = CUShort((tempContent And &HFF) * 256 + (tempContent >> 8))  '高8位和低8位颠倒后，保存到前一个字节中'

            If dependFlag1 = 0 Then    '没有保存上一个低8位时，高8位尚未解码'
                ' A lead byte in first position consumes the whole word as index (lead − 0xFA) ×
                ' 256 + trail. For example, 0x2CFB swaps to 0xFB2C and gives 300, the 301st
                ' character across the three tables. An index past all three tables gives two
                ' spaces.
                If chackFlag >= &HFA00 Then  '只是第一个点，要注意,高8位ASCII=250'
                    FlagNum = CUShort((chackFlag >> 8) - &HFA) * 256 + (chackFlag And &HFF)
                    If (FlagNum >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord)) Then
                        ContentStr = ContentStr & "  "
                    ElseIf (FlagNum >= Len(StrWord) + Len(OtherStrWord)) Then
                        FlagNum = FlagNum - Len(StrWord) - Len(OtherStrWord)
                        ContentStr = ContentStr & Mid(LabelStrWord, FlagNum + 1, 1)
                    ElseIf (FlagNum >= Len(StrWord)) Then
                        FlagNum = FlagNum - Len(StrWord)
                        ContentStr = ContentStr & Mid(OtherStrWord, FlagNum + 1, 1)
                    Else
                        ContentStr = ContentStr & Mid(StrWord, FlagNum + 1, 1)
                    End If
                Else
                    ' Bytes below 0xFA are turned back into characters with Chr. A second byte of
                    ' 0xFA or more is a lead byte whose trail is in the next word.
                    ContentStr = ContentStr & Chr(chackFlag >> 8)
                    If (chackFlag And &HFF) >= &HFA Then    'ASCII=250'
                        dependFlag1 = chackFlag And &HFF      '保存之，用于Content下次循环的快速检验'
                    Else
                        ContentStr = ContentStr & Chr(chackFlag And &HFF)
                        dependFlag1 = 0  '还原'
                    End If
                End If
            Else    'dependFlag1 <> 0；即有上次数据，'
                ' The index comes from the saved lead byte and this word's first byte. An index
                ' past the end of LabelStrWord makes Mid return an empty string.
                FlagNum = CUShort((dependFlag1 - &HFA) * 256 + (chackFlag >> 8))
                If (FlagNum >= Len(StrWord) + Len(OtherStrWord)) Then
                    FlagNum = FlagNum - Len(StrWord) - Len(OtherStrWord)
                    ContentStr = ContentStr & Mid(LabelStrWord, FlagNum + 1, 1)
                ElseIf (FlagNum >= Len(StrWord)) Then
                    FlagNum = FlagNum - Len(StrWord)
                    ContentStr = ContentStr & Mid(OtherStrWord, FlagNum + 1, 1)
                Else
                    ContentStr = ContentStr & Mid(StrWord, FlagNum + 1, 1)
                End If

                ' A lead byte still waiting after the last word adds nothing.
                If (chackFlag And &HFF) >= &HFA Then    'ASCII=250'
                    dependFlag1 = chackFlag And &HFF      '保存之，用于Content下次循环的快速检验'
                Else
                    ContentStr = ContentStr & Chr(chackFlag And &HFF)
                    dependFlag1 = 0  '还原'
                End If
            End If
        Next i
        Content = Trim(ContentStr)
        Return Content
    End Function
    ''' <summary>
    ''' 从大数组中获取字符串，主要用于帮助信息
    ''' </summary>
    ''' <param name="Config"></param>
    ''' <param name="Start"></param>
    ''' <param name="Length"></param>
    ''' <returns></returns>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Int16, Optional Length As Int16 = 10, Optional fromModValue As Boolean = False) As String
        ' Reads up to Length words as bytes in BitConverter order (low byte first on a
        ' little-endian machine) and stops at the first zero byte. fromModValue selects ModValue
        ' instead of IndataValue. Example: words 0x4241 and 0x0043 give bytes 41 42 43 and the
        ' string "ABC".
        Dim retSTR As String = ""

        Dim byteList As New List(Of Byte)
        For i = 0 To Length - 1
            Dim strContont As UInt16
            If fromModValue Then
                strContont = Config.ConfigList(Start + i).ModValue
            Else
                strContont = Config.ConfigList(Start + i).IndataValue
            End If

            Dim tempbytes() As Byte = BitConverter.GetBytes(strContont)
            If tempbytes(0) = 0 Then
                Exit For
            Else
                If tempbytes(1) = 0 Then
                    '不要结尾0
                    byteList.Add(tempbytes(0))
                    Exit For
                Else
                    byteList.AddRange(tempbytes)
                End If
            End If
        Next
        ' Decoding uses UTF8Encoding's default replacement, so a multibyte character cut at the
        ' limit becomes U+FFFD.
        Dim ss As New System.Text.UTF8Encoding()
        retSTR = ss.GetString(byteList.ToArray())
        retSTR = retSTR.Trim()

        Return retSTR
    End Function

    ''' <summary>
    ''' 将中文字符串写入到配置中
    ''' </summary>
    ''' <param name="str"></param>
    ''' <param name="Config"></param>
    ''' <param name="Start"></param>
    ''' <param name="Length"></param>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Int16, Optional Length As Int16 = 10)
        ' Nothing leaves Config unchanged. Whole characters are added while the byte total stays
        ' under Length × 2, leaving room for the zero terminator, and the first character that
        ' does not fit ends the copy. Example with Length 10: a 3-byte character fits six times
        ' (18 bytes), because a seventh would reach 21. Those 18 bytes plus the terminator and one
        ' pad byte make 10 words.
        If str Is Nothing Then
            Exit Sub
        End If
        str = str.Trim()
        Dim byteList As New List(Of Byte)
        Dim ss As New System.Text.UTF8Encoding()

        ' Mid takes one UTF-16 unit per step, so a character outside the Basic Multilingual Plane
        ' is encoded as two separate surrogates.
        For i As UShort = 1 To CUShort(str.Length)
            Dim tempStr As String = Mid(str, i, 1)
            Dim tempbytes As Byte() = ss.GetBytes(tempStr)
            If tempbytes.Length + byteList.Count >= Length * 2 Then
                Exit For
            Else
                byteList.AddRange(tempbytes)
            End If
        Next

        byteList.Add(0)
        ' Padding the byte count to an even number lets every word be read with ToUInt16.
        If byteList.Count Mod 2 <> 0 Then
            byteList.Add(0)
        End If

        Dim dependbyte As Byte() = byteList.ToArray()
        Dim needWordLength As Int32 = CInt(Math.Ceiling(dependbyte.Length / 2))
        Dim i1 As Integer = 0

        ' An exception during these writes is caught and ignored, keeping the words already
        ' written.
        Try
            ' Words past the encoded text are set to zero, which stringFromConfig treats as the
            ' end of the string.
            For i1 = 0 To Length - 1
                If i1 < needWordLength Then
                    Config.ConfigList(Start + i1).IndataValue = BitConverter.ToUInt16(dependbyte, i1 * 2)
                Else
                    Config.ConfigList(Start + i1).IndataValue = 0
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 将字符串拆分成unicode加入到unicode表中用于输出文字库
    ''' </summary>
    ''' <param name="str"></param>
    Public Sub addUnicode(ByVal str As String)
        ' Nothing or an empty string adds nothing. Each UTF-16 code above 255 that appears in
        ' neither TmpUnicode nor AllUnicode is appended once, in first-seen order. IndexOf scans
        ' both lists for every character, so the cost grows with their size.
        If str Is Nothing Then
            Exit Sub
        End If
        If str.Length = 0 Then
            Exit Sub
        End If
        str = str.Trim()
        Dim index As Integer = 0
        Dim hasChinese As Boolean = True
        For index = 0 To str.Length - 1
            hasChinese = True

            Dim A As UInt16 = AscW(str(index))

            If A > 255 And TmpUnicode.IndexOf(A) < 0 And AllUnicode.IndexOf(A) < 0 Then
                TmpUnicode.Add(A)
            End If
        Next
    End Sub

End Module
