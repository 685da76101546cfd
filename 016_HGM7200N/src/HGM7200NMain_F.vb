' Moves the device's configurable display strings, and the Chinese glyph table they depend on,
' between the PC-side globals and the device through ReadWriteZiKu and ReadWriteData. Two
' encodings exist, chosen by PD_ZK_NewMethod(). The newer one indexes ZK_Info.FixZk_Str and
' ZK_Info.NewZK_Str with whole-word codes based at 0xFA00 and 0xF000. The older one indexes
' ConstHZ_Str followed by NewHZ_Str with a lead byte of 250 or more. String_to_Config calls
' WriteZiKu first to register unseen characters, then String_Conversion_Config packs each string
' into ten words of a BigConfig; Config_to_String undoes this through Config_Conversion_String.
' ByteNum is module-wide scratch shared by WriteFont, WriteZiKu and WriteFlashString_New.
Imports NorleNix.Common
Imports System.Threading

Module HGM7200NMain_F
    ''' <summary>
    ''' Moves the progress bar to 10 or 35 depending on ComCmd.WConfig, then issues the same two
    ''' operation-9 calls on Chinese_Addr that open WriteFont. On the first failure it zeroes
    ''' WorkNum and stops, so the second call runs only if the first succeeds.
    ''' </summary>
    Public Sub ClrFlashZK()
        If ComCmd.WConfig Then
            ProgressBar.Value = 10
        Else
            ProgressBar.Value = 35
        End If
        If ReadWriteZiKu(0, 9, Chinese_Addr, 0, "0") = False Then
            WorkNum = 0
            Exit Sub
        End If
        If ReadWriteZiKu(0, 9, Chinese_Addr, 1, "0") = False Then
            WorkNum = 0
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the whole glyph area on the device from ConstHZ_Str plus NewHZ_Str and returns
    ''' False on any failed call or exception. The progress bar runs from startBarValue to
    ''' endBarValue-5 for the glyph bytes, and the last 5 points cover the code list.
    ''' </summary>
    Public Function WriteFont(ByVal startBarValue As Integer, ByVal endBarValue As Integer) As Boolean
        Dim i As UShort
        Dim f As String
        Try
            ProgressBar.Value = startBarValue
            If ReadWriteZiKu(0, 9, Chinese_Addr, 0, "0") = False Then
                Return False
            End If
            If ReadWriteZiKu(0, 9, Chinese_Addr, 1, "0") = False Then
                Return False
            End If
            ' Waits 200 ms between the two clearing calls above and the bulk write.
            System.Threading.Thread.Sleep(200)
            ByteNum = ""
            ' Glyph data is gathered in character order, fixed characters first and then new ones,
            ' so a character's position in the combined string matches the index that
            ' String_Conversion_Config encodes. An empty combined string skips the loop.
            For i = 1 To Len(ConstHZ_Str + NewHZ_Str)
                ByteNum += GetZiku(AscW(Mid(ConstHZ_Str + NewHZ_Str, i, 1)))
            Next i
            ' After the glyph bytes, only the new-character count is written, one register past
            ' ChineseUcode_Addr, which is where ReadAllUnicode expects InData(1).
            If ReadWriteZiKu(0, 10, Chinese_Addr, Len(ByteNum), ByteNum, startBarValue, endBarValue - 5) = False Then Return False

            '写Unicode码地址
            If ReadWriteData(0, 6, CType(ChineseUcode_Addr + 1, UShort), CType(Len(NewHZ_Str), UShort), 0) = False Then
                Return False
            End If

            ' Each new character becomes four uppercase hex digits of its UTF-16 code: 'A' gives
            ' "0041" and U+4E2D gives "4E2D".
            ByteNum = ""
            For Each f In NewHZ_Str
                ByteNum += Microsoft.VisualBasic.Right("0000" + Hex(AscW(f)), 4)
            Next
            If ByteNum <> "" Then
                ' The hex codes go after an 8-unit header plus two units for each fixed character.
                ' The write is skipped when there are no new characters.
                If ReadWriteZiKu(0, 10, CType(ChineseUcode_Addr + Len(ConstHZ_Str) * 2 + 8, ULong), Len(ByteNum), ByteNum, endBarValue - 5, endBarValue) = False Then Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Clears the area at mainotherString_Addr with operation 9 using 0 and then 1, waits 200 ms,
    ''' then writes MenuString with the progress bar moving from 50 to 100. It stops at the first
    ''' failing call.
    ''' </summary>
    Public Function WriteFlashString() As Boolean
        If ReadWriteZiKu(0, 9, mainotherString_Addr, 0, "0") = False Then Return False
        If ReadWriteZiKu(0, 9, mainotherString_Addr, 1, "0") = False Then Return False
        System.Threading.Thread.Sleep(200)
        If ReadWriteZiKu(0, 10, mainotherString_Addr, Len(MenuString), MenuString, 50, 100) = False Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads two words at ChineseUcode_Addr as the fixed and new character counts, then reads that
    ''' many UTF-16 codes starting four registers later. It replaces ConstHZ_Str and NewHZ_Str with
    ''' them.
    ''' </summary>
    Public Function ReadAllUnicode() As Boolean
        Dim ConstHZNum As UShort
        Dim NewHzNum As UShort
        Dim i As Integer
        ReadAllUnicode = False
        If ReadWriteData(ModAddr, 3, CType(ChineseUcode_Addr, UShort), 2, 0) = False Then
            Return False
        End If

        ' InData is overwritten by the second read below, so both counts are copied out first.
        ConstHZNum = InData(0)
        NewHzNum = InData(1)
        If ReadWriteData(ModAddr, 3, CType(ChineseUcode_Addr + 4, UShort), CType(ConstHZNum + NewHzNum, UShort), 0) = False Then
            Return False
        End If
        ConstHZ_Str = ""
        NewHZ_Str = ""
        ' The first ConstHZNum codes form the fixed string and the rest form the new string. For
        ' example, counts 3 and 2 read five words: 0–2 go to ConstHZ_Str and 3–4 go to NewHZ_Str.
        For i = 0 To ConstHZNum + NewHzNum - 1
            If i < ConstHZNum Then
                ConstHZ_Str += ChrW(InData(i))
            Else
                NewHZ_Str += ChrW(InData(i))
            End If
        Next i
        Return True
    End Function
    ''' <summary>
    ''' WriteZiKu must run on each string before its conversion, or characters not yet registered
    ''' would be encoded as spaces. The offsets match Config_to_String, which reads them back. Any
    ''' exception returns False.
    ''' </summary>
    Public Function String_to_Config() As Boolean
        Try

            WriteZiKu(Config_string.传感器4字符串)
            String_Conversion_Config(Config_string.传感器4字符串, BigConfig_2000, 175, 10)
            WriteZiKu(Config_string.传感器5字符串)
            String_Conversion_Config(Config_string.传感器5字符串, BigConfig_2000, 219, 10)
            WriteZiKu(Config_string.开关量输入口1显示字符串)
            String_Conversion_Config(Config_string.开关量输入口1显示字符串, BigConfig_2500, 5, 10)
            WriteZiKu(Config_string.开关量输入口2显示字符串)
            String_Conversion_Config(Config_string.开关量输入口2显示字符串, BigConfig_2500, 20, 10)
            WriteZiKu(Config_string.开关量输入口3显示字符串)
            String_Conversion_Config(Config_string.开关量输入口3显示字符串, BigConfig_2500, 35, 10)
            WriteZiKu(Config_string.开关量输入口4显示字符串)
            String_Conversion_Config(Config_string.开关量输入口4显示字符串, BigConfig_2500, 50, 10)
            WriteZiKu(Config_string.开关量输入口5显示字符串)
            String_Conversion_Config(Config_string.开关量输入口5显示字符串, BigConfig_2500, 65, 10)
            WriteZiKu(Config_string.开关量输入口6显示字符串)

            String_Conversion_Config(Config_string.开关量输入口6显示字符串, BigConfig_2500, 80, 10)

            WriteZiKu(Config_string.开关量输入口7显示字符串)

            String_Conversion_Config(Config_string.开关量输入口7显示字符串, BigConfig_2500, 95, 10)

            WriteZiKu(Config_string.维护警告字符串)
            String_Conversion_Config(Config_string.维护警告字符串, BigConfig_1900, 84, 10)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Registers the characters of NewStr that neither glyph table holds yet, under whichever
    ''' scheme PD_ZK_NewMethod selects.
    ''' </summary>
    Public Sub WriteZiKu(ByVal NewStr As String)
        Dim One_Value As String
        Dim iNum As Integer
        Dim i As Integer
        iNum = 1
        i = 0
        ' In the newer scheme, i counts display columns on a 22-column line. Short input is padded
        ' with spaces, and anything past column 22 is ignored.
        If PD_ZK_NewMethod() Then
            Dim j As Integer
            For j = 1 To 22
                If Len(NewStr) < iNum Then
                    One_Value = " "
                Else
                    One_Value = Mid(NewStr, iNum, 1)
                    iNum = iNum + 1
                End If
                If i >= 22 Then Exit Sub
                ' A character counts as non-ASCII when Asc is negative or its code is 128 or more.
                ' Codes from 128 to 239, and Asc equal to 128, take one column; codes of 240 and
                ' above take two.
                If Asc(One_Value) < 0 Or AscW(One_Value) >= 128 Then
                    If Asc(One_Value) = 128 Or AscW(One_Value) < 240 Then
                        i = i + 1
                    Else
                        ' A two-column character also uses up an extra pass of the j loop, so j
                        ' and i stay in step.
                        j = j + 1
                        ' With only column 21 left, a two-column character does not fit and only
                        ' one column is consumed. Nothing is registered for it.
                        If i = 21 Then
                            One_Value = " "
                            i = (i + 1)
                        Else
                            i = (i + 2)
                            If InStr(ZK_Info.FixZk_Str, One_Value) = 0 And InStr(ZK_Info.NewZK_Str, One_Value) = 0 Then
                                ZK_Info.NewZK_Str += One_Value
                                ' Adding 65536 forces Hex to give five digits, and Mid keeps the
                                ' last four: 0x4E2D gives "14E2D", which becomes "4E2D".
                                ZK_Info.NewZK_Unicode += Mid(Hex(AscW(One_Value) + 65536), 2, 4)
                                Flag_WriteNewWord = True
                                ByteNum += One_Value
                                ZK_Num_OHZ += 1
                                Wi += 1
                            End If
                            WriteChinese = True
                        End If
                    End If
                Else
                    i += 1
                End If
            Next
        Else
            ' In the older scheme every character above code 255 that is not already in
            ' ConstHZ_Str or NewHZ_Str is appended once to NewHZ_Str. Repeated characters are
            ' added only once.
            NewStr = Trim(NewStr)
            Dim s As String
            For Each s In NewStr
                If AscW(s) > 255 Then
                    If InStr(ConstHZ_Str, s) = 0 And InStr(NewHZ_Str, s) = 0 Then
                        Flag_WriteNewWord = True
                        NewHZ_Str += s
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Packs inString into device words starting at Config.ConfigList(Start). An empty string, and
    ''' any short result, is filled with 0x2020, which is two spaces.
    ''' </summary>
    Public Sub String_Conversion_Config(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UShort, ByVal Length As UShort)
        Dim value As String
        Dim c1 As UShort = &H1FF
        Dim c2 As UShort = &H1FF
        Dim C3 As UShort = &H1FF
        Dim cValue As UShort
        If Len(inString) > 0 Then
            If PD_ZK_NewMethod() Then
                Dim Ret As New List(Of Byte)
                For i As Integer = 1 To Len(inString)
                    value = Mid(inString, i, 1)
                    ' A table character becomes two bytes, high then low. A FixZk_Str hit gives
                    ' 64000 plus its index: the third character gives 0xFA02, stored as bytes FA
                    ' 02. A NewZK_Str hit gives 0xF000 plus its index, and an unknown character
                    ' gives two spaces.
                    If AscW(value) >= &HFA Or Asc(value) < 0 Then
                        c1 = InStr(ZK_Info.FixZk_Str, value)
                        If c1 > 0 Then
                            C3 = CType(64000 + c1 - 1, UShort)
                            Ret.Add(C3 >> 8)
                            Ret.Add(C3 And &HFF)
                        Else
                            c1 = InStr(ZK_Info.NewZK_Str, value)
                            If c1 > 0 Then
                                C3 = CType(61440 + c1 - 1, UShort)
                                Ret.Add(C3 >> 8)
                                Ret.Add(C3 And &HFF)
                            Else
                                Ret.Add(32)
                                Ret.Add(32)
                            End If
                        End If
                    Else
                        Ret.Add(Asc(value))
                    End If
                Next

                If Ret.Count = 0 Then
                    For i As Integer = 0 To 9
                        Config.ConfigList(Start + i).IndataValue = &H2020
                    Next
                    Return
                End If

                ' The newer scheme always fills exactly ten words (20 bytes) and ignores Length.
                ' Bytes beyond 20 are dropped.
                If Ret.Count < 20 Then
                    For i As Integer = Ret.Count To 19
                        Ret.Add(32)
                    Next
                End If

                ' Each word holds the earlier byte in its low half: "AB" gives bytes 41 42 and the
                ' word 0x4241.
                For i As Integer = 0 To 9
                    Config.ConfigList(Start + i).IndataValue = CType(Ret(2 * i + 1) * 256 + Ret(2 * i), UShort)
                Next

            Else
                ' The older scheme uses one index into ConstHZ_Str followed by NewHZ_Str. An
                ' unknown wide character becomes a single space byte.
                Dim Ret As New List(Of Byte)
                Dim constNewString As String = ConstHZ_Str + NewHZ_Str
                For Each item As String In inString
                    If AscW(item) > 255 Then
                        cValue = InStr(constNewString, item)
                        If cValue = 0 Then
                            Ret.Add(32)
                        Else
                            ' A 1-based position of 300 gives index 299, stored as bytes 251 and
                            ' 43. A lead byte of 250 or more marks a table character.
                            Ret.Add(250 + (cValue - 1) \ 256)
                            Ret.Add((cValue - 1) And &HFF)
                        End If
                    Else
                        Ret.Add(Asc(item))
                    End If
                Next

                ' The byte list is padded or cut to Length*2. Every call in this module passes
                ' Length 10, so cutting from byte 20 keeps exactly Length*2 bytes.
                If Ret.Count < Length * 2 Then
                    For i As Integer = 0 To Length * 2 - Ret.Count - 1
                        Ret.Add(32)
                    Next
                ElseIf Ret.Count > Length * 2 Then
                    Ret.RemoveRange(20, Ret.Count - Length * 2)
                End If

                For i As Integer = 0 To Length - 1
                    Config.ConfigList(Start + i).IndataValue = CType(Ret(i * 2 + 1) * 256 + Ret(i * 2), UShort)
                Next
            End If
        Else
            For i As Integer = 0 To 9
                Config.ConfigList(Start + i).IndataValue = &H2020
            Next
        End If
    End Sub
    ''' <summary>
    ''' Decodes the same config offsets that String_to_Config fills back into the display strings
    ''' and trims them. It also refreshes the GSM site text.
    ''' </summary>
    Public Sub Config_to_String()
        Config_string.传感器4字符串 = Trim(Config_Conversion_String(BigConfig_2000, 175, 10))

        Config_string.传感器5字符串 = Trim(Config_Conversion_String(BigConfig_2000, 219, 10))

        Config_string.开关量输入口1显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 5, 10))

        Config_string.开关量输入口2显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 20, 10))

        Config_string.开关量输入口3显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 35, 10))

        Config_string.开关量输入口4显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 50, 10))

        Config_string.开关量输入口5显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 65, 10))

        Config_string.开关量输入口6显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 80, 10))

        Config_string.开关量输入口7显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 95, 10))

        Config_string.维护警告字符串 = Trim(Config_Conversion_String(BigConfig_1900, 84, 10))
        Config_string.GSM站点信息 = GSM.ReadValueDes()
    End Sub
    ''' <summary>
    ''' Reverses String_Conversion_Config and returns the trimmed text. fromModValue selects
    ''' ModValue instead of IndataValue as the source words.
    ''' </summary>
    Public Function Config_Conversion_String(ByRef Config As BigConfig, ByVal Start As Short, ByVal Length As Short, Optional ByVal fromModValue As Boolean = False) As String
        Dim i As Byte = 0
        Dim itemValue As UShort = 0
        Dim itemChar As UShort = 0
        Dim itemLast As UShort = 0
        Dim returnValue As String
        Dim cValue As UShort = 0
        returnValue = ""
        If PD_ZK_NewMethod() Then    '-1字库换下来格式-----------
            For i = 0 To 9
                If fromModValue Then
                    cValue = Config.ConfigList(CType(Start + i, Short)).ModValue
                Else
                    cValue = Config.ConfigList(CType(Start + i, Short)).IndataValue
                End If

                ' Swapping the bytes puts the word's first stored byte in the high half, so the
                ' bytes are read in the order they were packed.
                itemValue = CType((((cValue And &HFF) * 256) + (cValue >> 8)), UShort)
                If itemLast = 0 Then
                    ' With no pending lead byte, a first byte of 0xF0 or more means the whole word
                    ' is one table code. Codes of 64000 and above index FixZk_Str and lower ones
                    ' index NewZK_Str. An index out of range prints two spaces.
                    If itemValue >= &HF000 Then
                        If itemValue >= 64000 Then
                            cValue = CType(((itemValue >> 8) - 250) * 256 + (itemValue And &HFF), UShort)
                            If cValue >= Len(ZK_Info.FixZk_Str) Then
                                returnValue += "  "
                            Else
                                returnValue += Mid(ZK_Info.FixZk_Str, cValue + 1, 1)
                            End If

                        Else
                            cValue = CType(((itemValue >> 8) - 240) * 256 + (itemValue And &HFF), UShort)
                            If cValue >= Len(ZK_Info.NewZK_Str) Then
                                returnValue += "  "
                            Else
                                returnValue += Mid(ZK_Info.NewZK_Str, cValue + 1, 1)
                            End If
                        End If
                    Else
                        ' Otherwise the first byte is plain text. A second byte of 240 or more is
                        ' the lead half of a code split across two words, and it is held in
                        ' itemLast.
                        itemChar = CType(itemValue >> 8, UShort)
                        returnValue += Chr(itemChar)
                        If (itemValue And &HFF) >= 240 Then
                            itemLast = (itemValue And &HFF)
                        Else
                            returnValue += Chr(itemValue And &HFF)
                            itemLast = 0
                        End If
                    End If
                Else
                    ' The held lead byte joins the next word's first byte. For the packed "A" plus
                    ' the third fixed character, the words 0xFA41 and 0x2002 decode as 'A', FixZk
                    ' index 2 and a space.
                    If itemLast >= &HFA Then
                        cValue = CType(((itemLast - 250) * 256 + (itemValue >> 8)), UShort)
                        If cValue >= Len(ZK_Info.FixZk_Str) Then
                            returnValue += "  "
                        Else
                            returnValue += Mid(ZK_Info.FixZk_Str, cValue + 1, 1)
                        End If

                    Else
                        cValue = CType(((itemLast - 240) * 256 + (itemValue >> 8)), UShort)
                        If cValue >= Len(ZK_Info.NewZK_Str) Then
                            returnValue += "  "
                        Else
                            returnValue += Mid(ZK_Info.NewZK_Str, cValue + 1, 1)
                        End If
                    End If
                    If (itemValue And &HFF) >= 240 Then
                        itemLast = (itemValue And &HFF)
                    Else
                        returnValue += Chr(itemValue And &HFF)
                        itemLast = 0
                    End If
                End If
            Next
            Return Trim(returnValue)
        Else    '-2字库换下来格式------------------------
            Dim m As Integer
            Dim Ret As New List(Of Byte)
            Dim constNewString As String = ""
            constNewString = ConstHZ_Str + NewHZ_Str

            ' The older scheme takes Length words, low byte first, and walks the bytes one at a
            ' time.
            For i = 0 To Length - 1
                If fromModValue Then
                    Ret.Add(Config.ConfigList(CType(Start + i, Short)).ModValue And &HFF)
                    Ret.Add(Config.ConfigList(CType(Start + i, Short)).ModValue >> 8)
                Else
                    Ret.Add(Config.ConfigList(CType(Start + i, Short)).IndataValue And &HFF)
                    Ret.Add(Config.ConfigList(CType(Start + i, Short)).IndataValue >> 8)
                End If
            Next

            For i = 0 To Ret.Count - 1
                If Ret(i) >= &HFA Then
                    ' Bytes 251 and 43 give index 256+43=299, the reverse of the encoding example.
                    ' The extra step past the second byte keeps it from being read as text, and an
                    ' index out of range prints one space.
                    m = (Ret(i) - 250) * 256 + Ret(i + 1)
                    If m >= Len(constNewString) Then
                        returnValue += " "
                    Else
                        returnValue += constNewString(m)
                    End If

                    i += 1
                Else
                    returnValue += Chr(Ret(i))
                End If
            Next

            Return Trim(returnValue)
        End If
    End Function
    ''' <summary>
    ''' Writes the newer scheme's code list: the NewZK_Unicode hex text at 20008 first, then the
    ''' count of new characters at register 20001. Either failure returns False.
    ''' </summary>
    Public Function WriteUcode_New() As Boolean
        If ReadWriteZiKu(0, 10, CType(20008, ULong), CType(Len(ZK_Info.NewZK_Unicode), Integer), ZK_Info.NewZK_Unicode) = False Then
            Return False
        End If
        '写Unicode码地址
        If ReadWriteData(0, 6, CType(20001, UShort), CType(Len(ZK_Info.NewZK_Str), UShort), 0) = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Makes up to three attempts at writing MenuString to mainotherString_Addr. Each attempt runs
    ''' operation 9 with 0, then 1, then the data write, then operation 9 with 2, and any failed
    ''' step starts a new attempt. Unlike WriteFlashString, it uses no delay and no progress range.
    ''' </summary>
    Public Function WriteFlashString_New() As Boolean
        Dim result As Boolean = False
        ' ByteNum is replaced with MenuString, which discards anything WriteZiKu had appended to
        ' it.
        ByteNum = MenuString
        Dim readTime As Integer = 0
        While readTime < 3
            If ReadWriteZiKu(0, 9, mainotherString_Addr, 0, "0") = False Then
            Else
                If ReadWriteZiKu(0, 9, mainotherString_Addr, 1, "0") Then
                    NowWriteZK = True
                    If ReadWriteZiKu(0, 10, mainotherString_Addr, Len(ByteNum), ByteNum) Then
                        If ReadWriteZiKu(0, 9, mainotherString_Addr, 2, "0") Then
                            result = True
                            Exit While
                        End If
                    End If
                End If
            End If
            readTime = readTime + 1
        End While
        ' The shared buffer and the NowWriteZK flag are reset whether or not an attempt succeeded.
        ByteNum = ""
        NowWriteZK = False
        Return result
    End Function

End Module
