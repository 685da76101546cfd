' Moves display text between configuration registers, PLC byte buffers and UTF-8 strings, and
' keeps the module's character font in step with that text. ReadAllUnicode loads three code lists
' from the module: a factory list, a custom list and a ZiKu list. Their counts sit in the first
' three registers at Unicode_New_Addr. WriteFont gathers every character used in the configured
' strings through AddStrtoUnicode and addUnicode. When one is in neither the factory nor the
' custom list, it rebuilds the glyph index at &H8140000 and rewrites the custom list. WriteZiKu
' does the same for a string file at &H8160000 and the ZiKu list; ReadAllUnicode has to run first,
' because addUnicode compares against the lists it fills, and each font or string transfer sends
' command 9 with 0, then 1, a command 10 block write padded to 32 bytes, and command 9 with 2.
Imports System.Text
Imports System.Threading
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.Mod_ReadWriteData
Module Mod_WriteFont
    ''' <summary>
    ''' Start of the factory code list; ReadAllUnicode reads as many registers here as the first
    ''' count register at Unicode_New_Addr gives.
    ''' </summary>
    Public Const Unicode_Normal_Addr As UInt64 = &H61A8UL
    ''' <summary>
    ''' Base of a register block: offsets 0, 1 and 2 hold the factory, custom and ZiKu code counts
    ''' read by ReadAllUnicode, and the custom codes themselves start at offset 4. The addresses
    ''' &amp;H4E21 and &amp;H4E22 used by RestoreStandardCharDB are offsets 1 and 2 of this block.
    ''' </summary>
    Public Const Unicode_New_Addr As UInt64 = &H4E20UL
    ''' <summary>
    ''' Start of the ZiKu code list, whose length is the count at Unicode_New_Addr + 2; WriteZiKu
    ''' writes here and ReadAllUnicode reads it back.
    ''' </summary>
    Public Const Unicode_ZiKu_Addr As UInt64 = &H55F0UL
    '厂家正常字库
    Public Unicode_Contr_Normal As New List(Of UInt16)
    '新代码
    Public Unicode_Contr_New As New List(Of UInt16)
    ''' <summary>
    ''' Characters found in the configured strings that are neither reserved nor in the factory
    ''' list, without duplicates; WriteFont clears and refills it on each call and then writes it as
    ''' the whole custom list.
    ''' </summary>
    Public Unicode_New As New List(Of UInt16)
    '厂家字体库
    Public Unicode_Contr_ZiKu As New List(Of UInt16)

    '新增字体库字符
    Public Unicode_ZiKu_New As New List(Of UInt16)

    ''' <summary>
    ''' Strings that WriteZiKu packs, in this order, into the string file at &amp;H8160000; a
    ''' string's position in the list decides which 4-byte header slot holds its address.
    ''' </summary>
    Public ZiKu_StrList As New List(Of String)

    ''' <summary>
    ''' Set by addUnicode only for a character in neither the factory nor the custom list, or by
    ''' WriteFont for a restore; WriteFont returns early while it stays False.
    ''' </summary>
    Public Flag_WriteNewWord As Boolean '需要写入新的unicode码则为true
    ''' <summary>
    ''' Read only by WriteZiKu, which rebuilds the glyph index and the ZiKu list only when it is
    ''' True.
    ''' </summary>
    Public Flag_WriteNewZiKu As Boolean '需要写入新的字库字符则为true

    ''' <summary>
    ''' 将一组unicode码值转换为字符串
    ''' </summary>
    ''' <param name="Start">起始地址</param>
    ''' <param name="Length">长度</param>
    ''' <remarks>Unicode码值需要由小到大排列</remarks>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        ' Each register holds two UTF-8 bytes, low byte first, as BitConverter lays them out on a
        ' little-endian machine. Example: registers &H4241 and &H0043 give bytes 41 42 43, and the
        ' zero high byte of the second ends the text, so the result is "ABC".
        Dim utf8 As UTF8Encoding
        Dim i As Integer
        Dim tmpValue As UInt16
        Dim tmpByteA() As Byte
        Dim tmpByteList As New List(Of Byte)
        stringFromConfig = ""
        For i = 0 To Length - 1
            ' fromModValue picks ModValue instead of IndataValue, the raw value that string2Config
            ' writes.
            If fromModValue Then
                tmpValue = Config.ConfigList(Start + i).ModValue
            Else
                tmpValue = Config.ConfigList(Start + i).IndataValue
            End If

            tmpByteA = BitConverter.GetBytes(tmpValue)
            ' A zero low byte means the text ended in the previous register, so nothing from this
            ' one is kept.
            If tmpByteA(0) = 0 Then
                Exit For
            End If
            If tmpByteA(1) = 0 Then
                tmpByteList.Add(tmpByteA(0))
                Exit For
            Else
                tmpByteList.AddRange(tmpByteA)
            End If
        Next
        utf8 = New UTF8Encoding
        stringFromConfig = utf8.GetString(tmpByteList.ToArray)
        ' Trim matches string2Config, which also trims before storing.
        stringFromConfig = stringFromConfig.Trim
    End Function

    ''' <summary>
    ''' 将一个字符串转换为一组unicode码值
    ''' </summary>
    ''' <param name="Start">起始地址</param>
    ''' <param name="Length">长度</param>
    ''' <remarks>若字符串长度超过Unicode值总个数，则后面的字符无效</remarks>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
        ' Encodes the trimmed string to UTF-8 one character at a time, so a multi-byte character
        ' is never split, and packs the bytes two per register into IndataValue, low byte first.
        ' Because the test uses >=, at most Length * 2 - 1 bytes are kept and at least one zero
        ' byte follows, which lets stringFromConfig find the end. Example with Length 10: six
        ' three-byte Chinese characters use 18 bytes; a seventh would reach 21, so it and all
        ' later characters are dropped.
        Dim j As UInt16
        Dim i As Integer
        Dim tmpByteA() As Byte
        Dim tmpstr As String
        Dim tmpByteList As New List(Of Byte)
        Dim utf8 As UTF8Encoding
        ' A Nothing string leaves the registers untouched, while an empty or all-space string
        ' zeros all Length registers.
        If str Is Nothing Then Exit Sub
        str = str.Trim
        utf8 = New UTF8Encoding
        For j = 1 To str.Length
            tmpstr = Mid(str, j, 1)
            tmpByteA = utf8.GetBytes(tmpstr)
            If tmpByteA.Length + tmpByteList.Count >= Length * 2 Then Exit For
            tmpByteList.AddRange(tmpByteA)
        Next
        '寄存器为0的设置
        For j = tmpByteList.Count + 1 To Length * 2
            tmpByteList.Add(0)
        Next
        '设置原始设定值，在此时不能调用Config.ModValue(i + 0)  = Value，因为ModValue会触发事件，向模块写数据。
        For i = 0 To Length - 1
            ' Bytes i*2 and i*2+1 become one UInt16, the reverse of BitConverter.GetBytes in
            ' stringFromConfig.
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(tmpByteList.ToArray, i * 2)
        Next


    End Sub


    ''' <summary>
    ''' 将一组unicode码值转换为字符串
    ''' </summary>
    ''' <param name="Start">起始地址</param>
    ''' <param name="Length">长度</param>
    ''' <remarks>Unicode码值需要由小到大排列</remarks>
    Public Function stringFromConfig_PLC(ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20) As String
        ' Byte-level version of stringFromConfig: reads up to Length bytes of Pdata from Start,
        ' stops at the first zero byte and decodes the bytes before it as UTF-8. With Length 20,
        ' twenty non-zero bytes are read in full with no terminator.
        Dim utf8 As UTF8Encoding
        Dim i As Integer
        Dim tmpValue As Byte
        Dim tmpByteList As New List(Of Byte)
        stringFromConfig_PLC = ""
        For i = 0 To Length - 1
            tmpValue = Pdata(Start + i)
            If tmpValue = 0 Then Exit For
            tmpByteList.Add(tmpValue)
        Next
        utf8 = New UTF8Encoding
        stringFromConfig_PLC = utf8.GetString(tmpByteList.ToArray)
        stringFromConfig_PLC = stringFromConfig_PLC.Trim
    End Function

    ''' <summary>
    ''' 将一个字符串转换为一组unicode码值
    ''' </summary>
    ''' <param name="Start">起始地址</param>
    ''' <param name="Length">长度</param>
    ''' <remarks>若字符串长度超过Unicode值总个数，则后面的字符无效</remarks>
    Public Sub string2Config_PLC(ByVal str As String, ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20)
        ' Same packing as string2Config but one byte per element of Pdata, so at most Length - 1
        ' bytes hold text and the rest are zeros. Pdata is an array, so passing it ByVal still
        ' lets this sub fill the caller's buffer.
        Dim j As UInt16
        Dim i As Integer
        Dim tmpByteA() As Byte
        Dim tmpstr As String
        Dim tmpByteList As New List(Of Byte)
        Dim utf8 As UTF8Encoding
        If str Is Nothing Then Exit Sub
        str = str.Trim
        utf8 = New UTF8Encoding
        For j = 1 To str.Length
            tmpstr = Mid(str, j, 1)
            tmpByteA = utf8.GetBytes(tmpstr)
            If tmpByteA.Length + tmpByteList.Count >= Length Then Exit For
            tmpByteList.AddRange(tmpByteA)
        Next
        '寄存器为0的设置
        For j = tmpByteList.Count + 1 To Length
            tmpByteList.Add(0)
        Next
        '设置原始设定值，在此时不能调用Config.ModValue(i + 0)  = Value，因为ModValue会触发事件，向模块写数据。
        For i = 0 To Length - 1
            Pdata(Start + i) = tmpByteList(i)
        Next


    End Sub

    ''' <summary>
    ''' Sorts each character of one configured string into Unicode_New and Flag_WriteNewWord. Codes
    ''' in PDFix_Char's reserved ranges are skipped, and those ranges cover everything up to
    ''' &amp;HFF, so the &gt; 255 tests below hold for every code that reaches them. A code already
    ''' in the custom list but not the factory list still goes into Unicode_New, so the rewritten
    ''' custom list keeps it, but it does not raise the flag.
    ''' </summary>
    Public Sub addUnicode(ByVal str As String)
        Dim j As Integer
        Dim tmpUshort As UInt16
        If str Is Nothing Then Exit Sub
        ' The length test comes before Trim, so an all-space string passes it and then the loop
        ' runs zero times.
        If str.Length = 0 Then Exit Sub
        str = str.Trim

        For j = 0 To str.Length - 1
            ' AscW gives a UTF-16 code unit, so a character outside the Basic Multilingual Plane
            ' arrives as two surrogate values, each tested on its own.
            tmpUshort = AscW(str.Chars(j))
            '保留字符无需添加
            If PDFix_Char(tmpUshort) Then
                Continue For
            End If
            '检查厂家原代码是否带有该unicode码，若无，则标志为True。
            If tmpUshort > 255 And Unicode_Contr_Normal.IndexOf(tmpUshort) < 0 And Unicode_Contr_New.IndexOf(tmpUshort) < 0 Then
                Flag_WriteNewWord = True
            End If
            If tmpUshort > 255 And Unicode_Contr_Normal.IndexOf(tmpUshort) < 0 And Unicode_New.IndexOf(tmpUshort) < 0 Then
                Unicode_New.Add(tmpUshort)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 确定unicode码是否是保留字符
    ''' </summary>
    Public Function PDFix_Char(ByVal tmpUshort As UInt16) As Boolean
        '默认字符
        If tmpUshort >= &H0 And tmpUshort <= &HFF Then
            ' Reserved ranges are Latin-1, Thai, Cyrillic with its supplement, Hebrew, Arabic,
            ' Arabic Supplement and Arabic Presentation Forms A and B; addUnicode never adds
            ' these. Any other code, such as &H4E2D, returns False.
            Return True
        End If
        '泰国
        If tmpUshort >= &HE00 And tmpUshort <= &HE7F Then
            Return True
        End If
        '俄语
        If tmpUshort >= &H400 And tmpUshort <= &H52F Then
            Return True
        End If
        '希伯莱语
        If tmpUshort >= &H590 And tmpUshort <= &H5FF Then
            Return True
        End If
        '阿拉伯语
        If tmpUshort >= &H600 And tmpUshort <= &H6FF Then
            Return True
        End If
        '阿拉伯文的补充
        If tmpUshort >= &H750 And tmpUshort <= &H77F Then
            Return True
        End If
        '阿拉伯文的列表A（为特殊格式化途径）
        If tmpUshort >= &HFB50 And tmpUshort <= &HFDFF Then
            Return True
        End If
        '阿拉伯文的列表B
        If tmpUshort >= &HFE70 And tmpUshort <= &HFEFF Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds the glyph index and the custom code list on the module. With
    ''' isRestoreStandardCharDB False the characters come from the configured strings; with True
    ''' they are the custom and ZiKu lists last loaded by ReadAllUnicode, so RestoreCharDB calls
    ''' that first. Returns True without any transfer when nothing new is found, and False on a
    ''' failed transfer or any exception.
    ''' </summary>
    Public Function WriteFont(Optional ByVal isRestoreStandardCharDB As Boolean = False) As Boolean

        Dim xlist As List(Of FontEntity)
        Dim templist As List(Of UInt16)
        Dim tmpByteA() As Byte
        Dim strtmp As String = ""
        Dim tmpUshort As UInt16
        Try
            Unicode_New.Clear()
            Flag_WriteNewWord = False
            '在初始化和写模块后不再设置新的unicode码
            If Not isRestoreStandardCharDB Then
                '添加所有要写入的unicode码
                AddStrtoUnicode()
            Else
                '若要恢复标准字符库，则要写入厂家字库里的所有字符
                Flag_WriteNewWord = True
                ' Both lists are appended as they are, so a code present in both appears twice.
                Unicode_New.AddRange(Unicode_Contr_New)
                Unicode_New.AddRange(Unicode_Contr_ZiKu)
            End If
            If Flag_WriteNewWord = False Then
                Return True
            End If

            templist = New List(Of UInt16)
            If Not isRestoreStandardCharDB Then
                If Unicode_Contr_ZiKu.Count > 0 Then
                    ' The index at &H8140000 is written as a whole, so it is built from the ZiKu
                    ' codes plus the new codes not already among them. GetRange makes a separate
                    ' list, so neither Unicode_New nor Unicode_Contr_ZiKu is reordered by the Sort
                    ' below.
                    templist = Unicode_Contr_ZiKu.GetRange(0, Unicode_Contr_ZiKu.Count)
                    For Each tmpUshort In Unicode_New
                        If templist.IndexOf(tmpUshort) < 0 Then
                            templist.Add(tmpUshort)
                        End If
                    Next
                Else
                    templist = Unicode_New.GetRange(0, Unicode_New.Count)
                End If
            Else
                ' Here templist is the same list object as Unicode_New, so the Sort below also
                ' reorders Unicode_New.
                templist = Unicode_New
                If templist.Count = 0 Then
                    Return True
                End If
            End If
            ' findFontChar receives the codes in ascending order, for example &H4E2D before
            ' &H6587.
            templist.Sort()
            '查找所有的字符索引
            xlist = New List(Of FontEntity)
            xlist = FontUtil.findFontChar(templist)
            ' No glyphs found for any code means nothing to write, and the call counts as success.
            If xlist.Count = 0 Then Return True

            '生成字库的完整索引
            '索引用以读取文字，不能直接用Unicode码，而是要根据索引寻址
            tmpByteA = FontUtil.generate(xlist, &H8140000UI)

            '写入所有字符的索引地址
            If Not ReadWriteDataShow(0, 9, &H8140000UL, 0, Nothing, 0, 10) = True Then
                Return False
            End If
            Thread.Sleep(50)
            If Not ReadWriteDataShow(0, 9, &H8140000UL, 1, Nothing, 10, 30) = True Then
                Return False
            End If

            Thread.Sleep(250)
            ' Pads with zero bytes up to the next multiple of 32: a 100-byte index becomes 128
            ' bytes, and a length already on a multiple, such as 64, still gains 32 bytes and
            ' becomes 96.
            ReDim Preserve tmpByteA(tmpByteA.Length + (32 - tmpByteA.Length Mod 32) - 1)

            If Not ReadWriteDataShow(0, 10, &H8140000UL, tmpByteA.Length, tmpByteA, 30, 80) = True Then
                Return False
            End If
            Thread.Sleep(50)
            '写入索引完成，切换数据库为字库，准备写入字符
            If Not ReadWriteDataShow(0, 9, &H8140000UL, 2, Nothing, -1, -1) = True Then
                Return False
            End If
            '恢复出厂设置的话，不把新添加的unicode值写入厂家Unicode库
            If Not isRestoreStandardCharDB Then
                Thread.Sleep(10)
                '写入厂家Unicode库
                tmpByteA = FontUtil.UshortListToBytes(Unicode_New, True)
                ' Writes Unicode_New.Count to Unicode_New_Addr + 1, the custom count that
                ' ReadAllUnicode reads as its second value, then the codes from Unicode_New_Addr +
                ' 4. The list holds only codes seen in the current strings, so custom codes no
                ' longer used in any string drop out of it.
                If Not ReadWriteDataShow(0, 6, Unicode_New_Addr + 1, Unicode_New.Count, Nothing, 80, 90) = True Then
                    Return False
                End If
                ReDim Preserve tmpByteA(tmpByteA.Length + (32 - tmpByteA.Length Mod 32) - 1)
                If Not ReadWriteDataShow(0, 10, Unicode_New_Addr + 4, tmpByteA.Length, tmpByteA, 90, 100) = True Then
                    Return False
                End If
                ' Set only after every transfer above has succeeded.
                ComCmd.ReadUnicode = True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 读取所有Unicode数据
    ''' </summary>
    Public Function ReadAllUnicode() As Boolean
        ' Loads the three code lists from the module and builds their display strings. Four
        ' registers are read from Unicode_New_Addr, and the first three serve as the factory,
        ' custom and ZiKu counts. Each list is then read with its own count, and a zero count
        ' leaves that list empty without a read. On a failed read it returns False: the list
        ' cleared just before that read stays empty, while later lists keep their old contents.
        Dim tmpUshort, i, j As UInt16
        Dim flag As Boolean = False
        '读取厂家默认Unicode数量
        If Not ReadWriteDataShow(ModAddrShow, 3, Unicode_New_Addr, 4, Nothing, -1, -1) = True Then
            Return False
        End If

        tmpUshort = InDataShow(0)
        i = InDataShow(1)
        j = InDataShow(2)
        Unicode_Contr_Normal.Clear()
        If tmpUshort > 0 Then
            '读取厂家默认Unicode码
            If Not ReadWriteDataShow(ModAddrShow, 3, Unicode_Normal_Addr, tmpUshort, Nothing, -1, -1) = True Then
                Return False
            End If
            Unicode_Contr_Normal.AddRange(InDataShow)

        End If
        '显示厂家默认Unicode码
        Dim tmp_1 As String = ""

        StrWord = ""
        StrWordUcode = ""
        For tt = 0 To Unicode_Contr_Normal.Count - 1
            ' Adding &H10000 gives a five-digit hex string, so Mid from position 2 yields four
            ' zero-padded digits: &H41 gives "10041" and then "0041", and &H4E2D gives "4E2D".
            tmp_1 = Mid(Hex(Unicode_Contr_Normal.Item(tt) + &H10000), 2, 4)
            StrWordUcode += tmp_1
            ' StrWord collects the characters themselves, rebuilt from those four digits.
            StrWord += ChrW(CInt("&h" & tmp_1))
        Next

        Unicode_Contr_New.Clear()
        If i > 0 Then
            '读取厂家自定义Unicode码
            If Not ReadWriteDataShow(ModAddrShow, 3, Unicode_New_Addr + 4, i, Nothing, -1, -1) = True Then
                Return False
            End If
            Unicode_Contr_New.AddRange(InDataShow)
        End If
        '显示厂家自定义Unicode码
        tmp_1 = ""
        ' MenuString and OtherStrWordUcode are the display strings for the custom list;
        ' OtherStrWordUcode also receives the ZiKu codes further down.
        MenuString = ""
        OtherStrWordUcode = ""
        For tt = 0 To Unicode_Contr_New.Count - 1
            tmp_1 = Mid(Hex(Unicode_Contr_New.Item(tt) + &H10000), 2, 4)
            OtherStrWordUcode += tmp_1
            MenuString += ChrW(CInt("&h" & tmp_1))
        Next


        Dim strZiKu As String = ""
        For Each tmpUshort In Unicode_Contr_New
            strZiKu += ChrW(tmpUshort)
        Next


        Unicode_Contr_ZiKu.Clear()
        If j > 0 Then
            '读取厂家定义的字库的unicode码
            If Not ReadWriteDataShow(ModAddrShow, 3, Unicode_ZiKu_Addr, j, Nothing, -1, -1) = True Then
                Return False
            End If

            ' The ZiKu codes are appended to OtherStrWordUcode after the custom ones, so that
            ' string holds both lists in a row.
            Unicode_Contr_ZiKu.AddRange(InDataShow)
            Dim strZiKuUnicode As String = ""
            For ttt = 0 To Unicode_Contr_ZiKu.Count - 1
                tmp_1 = Mid(Hex(Unicode_Contr_ZiKu.Item(ttt) + &H10000), 2, 4)
                OtherStrWordUcode += tmp_1
                strZiKuUnicode += ChrW(CInt("&h" & tmp_1))
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' 将字符串添加到字库中
    ''' </summary>
    Public Function WriteZiKu() As Boolean
        ' Writes ZiKu_StrList as a string file at &H8160000 and, when Flag_WriteNewZiKu is set,
        ' rebuilds the glyph index and the ZiKu code list. The file starts with one 4-byte address
        ' per string, then each string as UTF-8 followed by a zero byte.
        Dim utf8 As UTF8Encoding
        Dim tmplist As New List(Of Byte)
        Dim datalist As New List(Of Byte)
        Dim addr As UInt32
        Dim inittmp As UInt32
        Dim bytetmp(), byteB() As Byte
        Dim tmpStr As String
        Dim i As Integer
        Dim tmpByteA() As Byte
        Dim xlist As List(Of FontEntity)
        Dim templist As List(Of UInt16)
        Dim tmpUshort As UInt16
        Try
            addr = &H8160000UI

            tmplist = New List(Of Byte)
            datalist = New List(Of Byte)
            utf8 = New UTF8Encoding

            ' 文件头地址，需要包括所有添加的字符长度
            addr += CUInt(ZiKu_StrList.Count * 4)
            ' Example: with two strings "AB" and "C" the header takes 8 bytes, so the first
            ' address is &H8160008; after the 3 bytes of "AB" and its zero the second is
            ' &H816000B, and the file is 13 bytes before padding.
            inittmp = addr
            For Each tmpStr In ZiKu_StrList
                byteB = utf8.GetBytes(tmpStr.Trim)
                datalist.AddRange(byteB)
                datalist.Add(0)
                bytetmp = BitConverter.GetBytes(addr)
                tmplist.AddRange(bytetmp)
                addr += CUInt(byteB.Length + 1)
            Next
            '切换数据库为字符串文件
            If Not ReadWriteDataShow(0, 9, &H8160000UL, 0, Nothing, 5, 10) = True Then
                Return False
            End If
            Thread.Sleep(50)
            If Not ReadWriteDataShow(0, 9, &H8160000UL, 1, Nothing, 10, 15) = True Then
                Return False
            End If
            Thread.Sleep(250)

            ' Header first, then string data, so each stored address lies at the same offset from
            ' &H8160000 as its string within this buffer.
            tmplist.AddRange(datalist)
            ' Allocates the padded array and copies the bytes in; the padding rule matches
            ' WriteFont, so 13 bytes become 32.
            ReDim tmpByteA(tmplist.Count + (32 - tmplist.Count Mod 32) - 1)
            For i = 0 To tmplist.Count - 1
                tmpByteA(i) = tmplist(i)
            Next
            If Not ReadWriteDataShow(0, 10, &H8160000UL, tmpByteA.Length, tmpByteA, 15, 60) = True Then
                Return False
            End If
            Thread.Sleep(50)
            Thread.Sleep(50)
            '写入文件完成
            If Not ReadWriteDataShow(0, 9, &H8160000UL, 2, Nothing, -1, -1) = True Then
                Return False
            End If
            If Flag_WriteNewZiKu Then
                Dim strZiKuUnicode As String = ""
                templist = New List(Of UInt16)
                ' The index at &H8140000 is rebuilt from the new ZiKu codes plus the custom codes
                ' not already among them, just as WriteFont adds the ZiKu codes to its own list.
                templist = Unicode_ZiKu_New.GetRange(0, Unicode_ZiKu_New.Count)
                If Unicode_Contr_New.Count > 0 Then
                    For Each tmpUshort In Unicode_Contr_New
                        If templist.IndexOf(tmpUshort) < 0 Then
                            templist.Add(tmpUshort)
                        End If
                    Next
                End If

                templist.Sort()
                '查找所有的字符索引
                xlist = New List(Of FontEntity)
                xlist = FontUtil.findFontChar(templist)
                ' Returning here counts as success even though the string file above is already
                ' written and the ZiKu list is left unchanged.
                If xlist.Count = 0 Then Return True

                '生成字库的完整索引
                '索引用以读取文字，不能直接用Unicode码，而是要根据索引寻址
                tmpByteA = FontUtil.generate(xlist, &H8140000UI)

                '写入所有字符的索引地址
                If Not ReadWriteDataShow(0, 9, &H8140000UL, 0, Nothing, 60, 65) = True Then
                    Return False
                End If
                Thread.Sleep(50)
                If Not ReadWriteDataShow(0, 9, &H8140000UL, 1, Nothing, 65, 70) = True Then
                    Return False
                End If

                Thread.Sleep(250)
                ReDim Preserve tmpByteA(tmpByteA.Length + (32 - tmpByteA.Length Mod 32) - 1)

                If Not ReadWriteDataShow(0, 10, &H8140000UL, tmpByteA.Length, tmpByteA, 70, 90) = True Then
                    Return False
                End If
                Thread.Sleep(50)
                '写入索引完成，切换数据库为字库，准备写入字符
                If Not ReadWriteDataShow(0, 9, &H8140000UL, 2, Nothing, -1, -1) = True Then
                    Return False
                End If

                Thread.Sleep(10)
                '写入厂家Unicode库
                tmpByteA = FontUtil.UshortListToBytes(Unicode_ZiKu_New, True)
                ' Unicode_New_Addr + 2 is the ZiKu count that ReadAllUnicode reads as its third
                ' value; the codes go to Unicode_ZiKu_Addr in list order, since only the GetRange
                ' copy was sorted.
                If Not ReadWriteDataShow(0, 6, Unicode_New_Addr + 2, Unicode_ZiKu_New.Count, Nothing, -1, -1) = True Then
                    Return False
                End If
                ReDim Preserve tmpByteA(tmpByteA.Length + (32 - tmpByteA.Length Mod 32) - 1)
                If Not ReadWriteDataShow(0, 10, Unicode_ZiKu_Addr, tmpByteA.Length, tmpByteA, 90, 100) = True Then
                    Return False
                End If
                ComCmd.ReadUnicode = True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 添加所有字符到Unicode集合中
    ''' </summary>
    Private Sub AddStrtoUnicode()
        ' Feeds every configured display string to addUnicode. Each call reads 10 registers, up to
        ' 20 UTF-8 bytes, from a fixed start index in one BigConfig, and blocks of the same kind
        ' repeat at a fixed stride, such as every 15 registers in BigConfig_Input and every 49 in
        ' BigConfig_EXPAIN24_1.
        addUnicode(stringFromConfig(BigConfig_Module, 39, 10))
        addUnicode(stringFromConfig(BigConfig_Module, 49, 10))

        addUnicode(stringFromConfig(BigConfig_Sensor, 39, 10))
        addUnicode(stringFromConfig(BigConfig_Sensor, 96, 10))
        addUnicode(stringFromConfig(BigConfig_Sensor, 145, 10))
        addUnicode(stringFromConfig(BigConfig_Sensor, 198, 10))
        addUnicode(stringFromConfig(BigConfig_Sensor, 247, 10))
        addUnicode(stringFromConfig(BigConfig_Sensor, 296, 10))


        addUnicode(stringFromConfig(BigConfig_Input, 5, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 20, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 35, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 50, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 65, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 80, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 95, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 110, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 125, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 140, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 155, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 170, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 185, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 200, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 215, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 230, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 245, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 260, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 275, 10))
        addUnicode(stringFromConfig(BigConfig_Input, 290, 10))

        addUnicode(stringFromConfig(BigConfig_Output, 106, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 116, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 126, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 136, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 146, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 156, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 166, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 176, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 186, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 196, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 206, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 216, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 226, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 236, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 246, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 256, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 266, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 276, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 286, 10))
        addUnicode(stringFromConfig(BigConfig_Output, 296, 10))

        addUnicode(stringFromConfig(BigConfig_EXPInput, 7, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 22, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 37, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 52, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 67, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 82, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 97, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 112, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 127, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 142, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 157, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 172, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 187, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 202, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 217, 10))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 232, 10))

        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 47, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 96, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 145, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 194, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 243, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 292, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 341, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 390, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 439, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 488, 10))

        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 47, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 96, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 145, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 194, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 243, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 292, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 341, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 390, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 439, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 488, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 41, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 90, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 139, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 188, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 237, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 286, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 335, 10))
        addUnicode(stringFromConfig(BigConfig_EXPAIN8, 384, 10))
        addUnicode(stringFromConfig(BigConfig_Maintenance, 10, 10))
        addUnicode(stringFromConfig(BigConfig_Maintenance, 30, 10))
        addUnicode(stringFromConfig(BigConfig_Maintenance, 50, 10))
        '添加PLC组态中的所有字符
        If ComCmd.WritePLC Then
            ' PLC text is read only when ComCmd.WritePLC is set. The function table has 20 entries
            ' of 30 bytes, each with a 20-byte name at offset 10, so entry 2's name starts at byte
            ' 70.
            For i As Integer = 0 To 19
                addUnicode(stringFromConfig_PLC(i * 30 + 10, PLC_Function_Data, 20))
            Next
            For i As Integer = 0 To 39
                ' The custom display table has 40 entries of 42 bytes, each with a 7-byte text at
                ' offset 3 and a 31-byte text at offset 11; entry 1 uses bytes 45-51 and 53-83.
                addUnicode(stringFromConfig_PLC(i * 42 + 3, PLC_CustomDis_Data, 7))
                addUnicode(stringFromConfig_PLC(i * 42 + 11, PLC_CustomDis_Data, 31))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Re-sends the glyph index for the custom and ZiKu codes already on the module. The first
    ''' ReadAllUnicode has to come before WriteFont(True), which builds its list from those two
    ''' lists, and the second refreshes them after the write. A failure in either of the first two
    ''' steps hides the progress bar and shows the write-failed message.
    ''' </summary>
    Public Sub RestoreCharDB()
        ProgressBar.Value = 10
        ProgressBar.Visible = True
        If Not ReadAllUnicode() Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If
        If Not WriteFont(True) Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
            Exit Sub
        End If
        ProgressBar.Value = 90
        If Not ReadAllUnicode() Then
            WorkNum = 0
            Exit Sub
        End If
        ProgressBar.Visible = False
        MsgBox(Info(ParaSet_8510.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
    End Sub

    ''' <summary>
    ''' 恢复标准字符数据库
    ''' </summary>
    Public Sub RestoreStandardCharDB()
        ' Checks the module password, then sends command 9 with 0, 1 and 2 to &H8010000 with no
        ' data write in between, and zeros the custom and ZiKu counts at &H4E21 and &H4E22. A
        ' communication failure or a wrong password clears ComCmd_Loc.RestoreStandardCharDB, and
        ' only the communication failure shows a message.
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                ComCmd_Loc.RestoreStandardCharDB = False
                MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                Exit Sub
            Case ReadPWResult.密码错误
                ComCmd_Loc.RestoreStandardCharDB = False
                Exit Sub
            Case Else
                ProgressBar.Value = 0
                ProgressBar.Visible = True

                '写入所有字符的索引地址
                If Not ReadWriteDataShow(0, 9, &H8010000UL, 0, Nothing, 0, 10) = True Then
                    WorkNum = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                Thread.Sleep(50)
                If Not ReadWriteDataShow(0, 9, &H8010000UL, 1, Nothing, 10, 30) = True Then
                    WorkNum = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                Thread.Sleep(50)
                If Not ReadWriteDataShow(0, 9, &H8010000UL, 2, Nothing, 30, 60) = True Then
                    WorkNum = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                '将厂家Unicode码数量改为0
                If Not ReadWriteDataShow(0, 6, &H4E21UL, 0, Nothing, 60, 80) = True Then
                    WorkNum = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                '将用户自定义Unicode码数量改为0
                If Not ReadWriteDataShow(0, 6, &H4E22UL, 0, Nothing, 80, 90) = True Then
                    WorkNum = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_8510.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
                    Exit Sub
                End If
                ' Reloads the code lists after the counts were zeroed, so the in-memory lists
                ' match the module again.
                If Not ReadAllUnicode() Then
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                MsgBox(Info(ParaSet_8510.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_8510.info_Text.提示))
        End Select

    End Sub


End Module
