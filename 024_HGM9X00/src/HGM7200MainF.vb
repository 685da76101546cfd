' Moves text and settings between the Config_string fields, the word array IndataConfig and the
' device, and also reads event logs and writes character tables, menu text and a picture.
' string_Conversion_A packs a field into ten words of IndataConfig and string_Conversion_B unpacks
' ten words of InData. Both give characters outside the single-byte range two-byte codes built
' from &HFA00 or &HF000 plus a table position; the PLC pair does the same on bytes of
' PLC_Function_Data. WriteConfig sends each IndataConfig word that differs from ModConfig to an
' address chosen by index range and the model code in RealTimeData(170). Works must run first,
' since it sizes and seeds these shared arrays.
Imports NorleNix.Configuration
Imports NorleNix.Common
Imports NorleNix.Language
Imports NorleNix

Module HGM7200MainF
    ''' <summary>
    ''' Sizes the shared buffers, seeds them from the initial values and then enables
    ''' FrmMain.TmrMain. Everything else in the module indexes these arrays at fixed offsets, so it
    ''' must run before any conversion or write.
    ''' </summary>
    Public Sub Works()
        ' The three configuration arrays get 3756 words each (indices 0 to 3755). WriteConfig's
        ' last mapped range ends exactly at index 3755, so shrinking them cuts off the highest
        ' addresses, and growing them adds indices that no range maps and that are therefore
        ' skipped.
        ReDim IndataConfig(3755)
        ReDim ModConfig(3755)
        ReDim BitData(51)
        ReDim RealTimeData(265)
        ReDim JZSJData(56)
        ReDim GetName(891)
        ReDim InitConfig(3755)
        HGM9X00.Initial_Value.IndataConfig_Init()
        HGM9X00.Initial_Value.AlarmName(False)
        PLC_Define.InitPLCAlarmStr()
        ' IndataConfig (the values WriteConfig sends) and ModConfig (what it compares against)
        ' both start as copies of InitConfig. Right after Works the two agree everywhere, so
        ' WriteConfig would send nothing until one of them changes.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        ' LCD_Buffer entries 0 to 87 start as &H20, the same filler byte the text converters use
        ' for unused positions.
        For i As Integer = 0 To 87
            LCD_Buffer(i) = &H20
        Next
        ' The serial settings are 9600 baud, 8 data bits and two stop bits. They are set before
        ' ReadWords runs and before the main timer is enabled.
        COM.BaudRate = 9600
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.Two
        ReadWords()
        FrmMain.TmrMain.Enabled = True
    End Sub
    ''*************************************************************************
    ''功    能：将LCD缓冲中的字符移入PLC缓冲中，按字符串处理
    ''入口参数：tempStr:字符串 Index: PLC缓冲中的起始地址
    ''出口参数：NO
    ''*************************************************************************
    Public Sub String_Conversion_Postion_PLC(ByVal tempStr As String, ByVal Index As UInt16)
        ' Builds a hex-digit string PlcStr from tempStr, with two digits for each single-byte
        ' character and four for each table character. It then stores PlcStr byte by byte from
        ' PLC_Function_Data(Index) and fills the rest of a 20-byte field with &H20.
        ' Position_Conversion_String_PLC reverses this from the same Index.
        Dim N As Integer = 0, M As Integer, s As String = ""
        M = 0
        ' In the old scheme a character's code is its 1-based position in this concatenation plus
        ' &HF9FF. The order StrWord, OtherStrWord, LabelStrWord must therefore match
        ' Position_Conversion_String_PLC and string_Conversion_B, which split the same positions
        ' back out.
        Dim str As String = StrWord + OtherStrWord + LabelStrWord
        Dim PlcStr As String = ""
        If Len(tempStr) > 0 Then
            ' PD_ZK_NewMethod chooses between the ZK_Info tables (fixed table from &HFA00,
            ' editable table from &HF000) and the single concatenated table above. The decoder
            ' must make the same choice, or codes are looked up in the wrong table.
            If PD_ZK_NewMethod() Then
                For N = 1 To Len(tempStr)
                    s = Mid(tempStr, N, 1)
                    ' A character that takes the table path but is found in neither table becomes
                    ' the single byte "20" here, not two bytes.
                    If AscW(s) >= &HF0 Or Asc(s) < 0 Then
                        M = InStr(ZK_Info.FixZk_Str, s)
                        If M = 0 Then
                            M = InStr(ZK_Info.NewZK_Str, s)
                            If M = 0 Then
                                PlcStr += "20"
                            Else
                                ' Editable-table position M gives &HF000 + M - 1 as four hex
                                ' digits. Position 5 gives "F004", which is stored as the bytes
                                ' &HF0 and &H04.
                                PlcStr += Right("00" & Hex(Val("&HF000") + M - 1), 4)
                            End If
                        Else
                            ' Fixed-table position M gives &HFA00 + M - 1, so position 1 gives
                            ' "FA00". The fixed table is searched first, so a character present in
                            ' both tables is always coded from the fixed one.
                            PlcStr += Right("00" & Hex(Val("&HFA00") + M - 1), 4)
                        End If
                    Else
                        ' Right pads to two digits, so character code 9 gives "09" and "A" gives
                        ' "41".
                        PlcStr += Right("00" & Hex(Asc(s)), 2)
                    End If
                Next
            Else
                For N = 1 To Len(tempStr)
                    s = Mid(tempStr, N, 1)
                    ' The old scheme uses &HFA as the cut-off instead of &HF0, so characters from
                    ' &HF0 to &HF9 stay single bytes here.
                    If AscW(s) >= &HFA Or Asc(s) < 0 Then
                        M = InStr(str, s)
                        If M = 0 Then
                            PlcStr += "20"
                        Else
                            ' Position 300 in the concatenation gives &HFA00 + 299 = &HFB2B,
                            ' stored as the bytes &HFB and &H2B. The decoder recovers (&HFB -
                            ' &HFA) * 256 + &H2B + 1 = 300.
                            PlcStr += Right("00" & Hex(Val("&HFA00") + M - 1), 4)
                        End If
                    Else
                        PlcStr += Right("00" & Hex(Asc(s)), 2)
                    End If
                Next
            End If
            ' Each pair of hex digits becomes one byte, starting at PLC_Function_Data(Index). For
            ' "AB", PlcStr is "4142", so Index gets &H41 and Index+1 gets &H42. PlcStr always has
            ' an even length, because every piece appended is two or four digits.
            For i As Integer = 0 To Len(PlcStr) / 2 - 1
                PLC_Function_Data(Index + i) = Val("&H" + Mid(PlcStr, i * 2 + 1, 2))
            Next
            ' Pads the positions after the text up to Index+19 with spaces; for "AB" these are
            ' Index+2 to Index+19. When PlcStr holds more than 40 digits, the loop above has
            ' already written past Index+19, and this loop runs zero times.
            For i As Integer = Len(PlcStr) / 2 To 19
                PLC_Function_Data(Index + i) = &H20
            Next
        Else
            ' Empty text sets the whole 20-byte field to spaces, so an emptied field does not keep
            ' its old bytes.
            For i As Integer = 0 To 19
                PLC_Function_Data(Index + i) = &H20
            Next
        End If
    End Sub
    ''*************************************************************************
    ''功    能：将LCD缓冲中的字符移入字符数组中，当字符为汉字时自动转化成汉字编码，16进制数
    ''入口参数：TempStr:要转化的字符串
    ''          N为转化的字符串要移入字符数组的起始地址，共10个字符（20个字节）
    ''出口参数：NO
    ''*************************************************************************
    Public Sub string_Conversion_A(ByVal inString As String, ByVal N As UInt16)
        ' Packs inString into the ten words IndataConfig(N) to IndataConfig(N+9). The byte stream
        ' is built as in String_Conversion_Postion_PLC, and each word holds two consecutive bytes
        ' with the earlier byte in the low half. string_Conversion_B reads the same layout back.
        ' Unused bytes are &H20, so an empty or short string still overwrites all ten words.
        Dim M, I, Out_Num As Int16
        Dim TempByte As UInt16
        Dim tempByte_h, tempByte_l As UInt16
        Dim s As String
        ' &H1FF cannot be a byte value, so qu, wei and Out_Byte_low use it to mean "no byte held".
        ' qu is the pending low half of the next word, wei its high half, and Out_Byte_low a
        ' second byte waiting to be carried.
        Dim qu As UInt16 = &H1FF
        Dim wei As UInt16 = &H1FF
        Dim Out_Byte_low As UInt16 = &H1FF
        Out_Num = 0
        If Len(inString) > 0 Then
            If PD_ZK_NewMethod() Then
                ' The new scheme collects the whole byte stream first and packs it afterwards, so
                ' it needs none of the carry state the old scheme below keeps.
                Dim lst As New List(Of Byte)
                For M = 1 To Len(inString)
                    s = Mid(inString, M, 1)
                    ' This branch sends characters from &HF0 up, and those whose Asc value is
                    ' negative, to the tables. The new-method PLC encoder uses the same limit.
                    If AscW(s) >= &HF0 Or Asc(s) < 0 Then
                        qu = InStr(ZK_Info.FixZk_Str, s)
                        If qu > 0 Then
                            '固定字库
                            tempByte_h = &HFA00 + qu - 1
                            lst.Add(tempByte_h >> 8)
                            lst.Add(tempByte_h And &HFF)
                        Else
                            '可编的新字库
                            qu = InStr(ZK_Info.NewZK_Str, s)
                            If qu > 0 Then
                                tempByte_h = &HF000 + qu - 1
                                lst.Add(tempByte_h >> 8)
                                lst.Add(tempByte_h And &HFF)
                            Else
                                ' A character found in neither table takes two space bytes here,
                                ' whereas String_Conversion_Postion_PLC writes one. For the same
                                ' text, later characters can therefore sit at different byte
                                ' offsets in the two encodings.
                                lst.Add(&H20)
                                lst.Add(&H20)
                            End If
                        End If
                    Else
                        ' A single-byte character adds one byte, its Asc value.
                        lst.Add(Asc(s))
                    End If
                Next
                If lst.Count = &H0 Then
                    For M = 0 To 9
                        IndataConfig(N + M) = &H2020
                    Next
                Else
                    ' Pads the stream to 20 bytes (&H14) so the packing loop can read indices 0 to
                    ' 19. Bytes beyond the 20th from a long string are not stored.
                    If lst.Count < &H14 Then
                        For M = lst.Count To &H13
                            lst.Add(&H20)
                        Next
                    End If
                    For M = 0 To 9
                        ' The earlier byte goes to the low half. For "AB", lst is 41, 42, 20, ...,
                        ' so IndataConfig(N) = &H41 + &H42 * 256 = &H4241 and the next nine words
                        ' are &H2020.
                        IndataConfig(N + M) = lst(2 * M) + lst(2 * M + 1) * 256
                    Next
                End If
            Else
                For M = 1 To Len(inString)
                    s = Mid(inString, M, 1)
                    If AscW(s) >= &HFA Or Asc(s) < 0 Then
                        I += 1
                        ' Looks for the character in StrWord, then in OtherStrWord offset by
                        ' Len(StrWord), then in LabelStrWord offset by both lengths. This gives
                        ' the same 1-based position as InStr on the concatenation. When InStr
                        ' returns 0, wei equals the offset alone, which is how each miss is
                        ' detected; a miss in all three ends as 0.
                        wei = InStr(StrWord, s)
                        If wei = 0 Then
                            wei = InStr(OtherStrWord, s) + Len(StrWord)
                            If wei = Len(StrWord) Then
                                wei = InStr(LabelStrWord, s) + Len(StrWord) + Len(OtherStrWord)
                                If wei = Len(StrWord) + Len(OtherStrWord) Then wei = 0
                            End If
                        End If
                        ' Not found: two space bytes, which keeps the two-byte width of a table
                        ' character.
                        If wei = 0 Then
                            wei = &H20
                            Out_Byte_low = &H20
                        Else
                            ' Converts the 1-based position into a lead byte &HFA + position \ 256
                            ' and a trail byte position Mod 256. Position 300 becomes 299, so wei
                            ' = &HFB and Out_Byte_low = &H2B.
                            wei -= 1
                            Out_Byte_low = wei Mod &H100
                            wei = &HFA + wei \ &H100
                        End If
                    Else
                        ' For a single-byte character wei holds it, and no second byte follows.
                        wei = Asc(s)
                        Out_Byte_low = &H1FF
                    End If
                    ' With no pending low byte, this character's first byte becomes the low half
                    ' and its second byte (if any) moves up to be the high half. A table character
                    ' that starts a word therefore fills that word completely.
                    If qu = &H1FF Then
                        qu = wei
                        wei = Out_Byte_low
                        Out_Byte_low = &H1FF
                    End If
                    ' A high half exists, so the word (high << 8) + qu is complete and is stored
                    ' at the current output position.
                    If wei <> &H1FF Then
                        ' At the tenth word, a lead byte (&HFA or above) would lose its trail
                        ' byte, so it is replaced by a space. The low half still keeps whatever
                        ' byte was pending.
                        If Out_Num = 9 Then
                            If wei >= &HFA Then
                                wei = &H20
                            End If
                        End If
                        IndataConfig(N + Out_Num) = (wei << 8) + qu
                        ' After the tenth word the field is full; the rest of inString is ignored
                        ' and no padding pass runs.
                        If Out_Num >= 9 Then
                            Exit Sub
                        Else
                            ' The character's second byte, if it had one and it was not used,
                            ' becomes the pending low half of the next word.
                            qu = Out_Byte_low
                            wei = &H1FF
                            Out_Byte_low = &H1FF
                            Out_Num += 1
                        End If
                    End If
                Next M
                ' After the loop qu may still hold one byte. If it holds none, the next word
                ' starts with a space.
                If qu = &H1FF Then
                    qu = &H20
                End If
                wei = &H20
                Out_Byte_low = &H20
                ' M leaves the For loop at Len(inString) + 1, and adding I (one per table
                ' character) gives the number of bytes used plus one. This loop then writes one
                ' word for every even M up to 20. Trace "A" followed by a table character at
                ' position 300: three bytes are used, &HFB41 is written, qu = &H2B, and M starts
                ' at 4. The words &H202B and then eight words of &H2020 fill positions 1 to 9.
                For M = M + I To &H14
                    If (M - 1) Mod 2 = 1 Then
                        IndataConfig(N + Out_Num) = (wei << 8) + qu
                        Out_Num += 1
                        qu = &H20
                    End If
                Next M
            End If
        Else
            ' Empty input writes ten &H2020 words, the same result as a blank padded field.
            For M = 0 To 9
                IndataConfig(N + M) = &H2020
            Next
        End If
    End Sub

    ''' <summary>
    ''' Encodes every text field into its fixed word offset in IndataConfig, ten words per field.
    ''' When ComCmd.WritePLC is set, it also encodes the PLC function names into PLC_Function_Data.
    ''' Config_string_Conversion_B reads the same offsets, so an offset changed here must be changed
    ''' there too.
    ''' </summary>
    Public Function Config_string_Conversion_A() As Boolean
        ' ByteNum starts empty, so its length at the end reflects only what the WriteZiKu calls
        ' below left in it.
        ByteNum = ""
        ' The sensor fields sit at 317, 368, 411, 458 and 501. The gaps between them are larger
        ' than the ten words a field uses, so other settings lie in between and must not overlap a
        ' moved field.
        WriteZiKu(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, 317)
        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, 368)
        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, 411)
        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, 458)
        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, 501)

        ' The twelve 开关量输入口 fields are 15 words apart, from 516 to 681.
        WriteZiKu(Config_string.开关量输入口1显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, 516)
        WriteZiKu(Config_string.开关量输入口2显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, 531)
        WriteZiKu(Config_string.开关量输入口3显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, 546)
        WriteZiKu(Config_string.开关量输入口4显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, 561)
        WriteZiKu(Config_string.开关量输入口5显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, 576)
        WriteZiKu(Config_string.开关量输入口6显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, 591)
        WriteZiKu(Config_string.开关量输入口7显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, 606)
        WriteZiKu(Config_string.开关量输入口8显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口8显示字符串, 621)
        WriteZiKu(Config_string.开关量输入口9显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口9显示字符串, 636)
        WriteZiKu(Config_string.开关量输入口10显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口10显示字符串, 651)
        WriteZiKu(Config_string.开关量输入口11显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口11显示字符串, 666)
        WriteZiKu(Config_string.开关量输入口12显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口12显示字符串, 681)

        ' The fields below are encoded only for the model strings tested in InitValue(0); for any
        ' other model this function leaves their words in IndataConfig untouched.
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            WriteZiKu(Config_string.维护1报警显示字符串, True)
            ' The three 维护 fields are 20 words apart, at 1288, 1308 and 1328.
            string_Conversion_A(Config_string.维护1报警显示字符串, 1288)
            WriteZiKu(Config_string.维护2报警显示字符串, True)
            string_Conversion_A(Config_string.维护2报警显示字符串, 1308)
            WriteZiKu(Config_string.维护3报警显示字符串, True)
            string_Conversion_A(Config_string.维护3报警显示字符串, 1328)

            ' The eight AIN8 fields are 10 words apart, from 2896 to 2966, so each one fills its
            ' slot exactly.
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器1显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器1显示字符串, 2896)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器2显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器2显示字符串, 2906)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器3显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器3显示字符串, 2916)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器4显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器4显示字符串, 2926)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器5显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器5显示字符串, 2936)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器6显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器6显示字符串, 2946)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器7显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器7显示字符串, 2956)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器8显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器8显示字符串, 2966)

            ' The MIO14_1 block starts at 3357 and the MIO14_2 block at 3574, 217 words later.
            ' Within each block the input fields are 15 words apart and the two sensor fields 43
            ' words apart.
            WriteZiKu(Config_string.MIO14_1传感器1字符串, True)
            string_Conversion_A(Config_string.MIO14_1传感器1字符串, 3357)
            WriteZiKu(Config_string.MIO14_1传感器2字符串, True)
            string_Conversion_A(Config_string.MIO14_1传感器2字符串, 3400)
            WriteZiKu(Config_string.MIO14_1输入口1字符串, True)
            string_Conversion_A(Config_string.MIO14_1输入口1字符串, 3415)
            WriteZiKu(Config_string.MIO14_1输入口2字符串, True)
            string_Conversion_A(Config_string.MIO14_1输入口2字符串, 3430)
            WriteZiKu(Config_string.MIO14_1输入口3字符串, True)
            string_Conversion_A(Config_string.MIO14_1输入口3字符串, 3445)
            WriteZiKu(Config_string.MIO14_1输入口4字符串, True)
            string_Conversion_A(Config_string.MIO14_1输入口4字符串, 3460)
            WriteZiKu(Config_string.MIO14_1输入口5字符串, True)
            string_Conversion_A(Config_string.MIO14_1输入口5字符串, 3475)
            WriteZiKu(Config_string.MIO14_1输入口6字符串, True)
            string_Conversion_A(Config_string.MIO14_1输入口6字符串, 3490)
            WriteZiKu(Config_string.MIO14_1转速字符串, True)
            string_Conversion_A(Config_string.MIO14_1转速字符串, 3529)

            WriteZiKu(Config_string.MIO14_2传感器1字符串, True)
            string_Conversion_A(Config_string.MIO14_2传感器1字符串, 3574)
            WriteZiKu(Config_string.MIO14_2传感器2字符串, True)
            string_Conversion_A(Config_string.MIO14_2传感器2字符串, 3617)
            WriteZiKu(Config_string.MIO14_2输入口1字符串, True)
            string_Conversion_A(Config_string.MIO14_2输入口1字符串, 3632)
            WriteZiKu(Config_string.MIO14_2输入口2字符串, True)
            string_Conversion_A(Config_string.MIO14_2输入口2字符串, 3647)
            WriteZiKu(Config_string.MIO14_2输入口3字符串, True)
            string_Conversion_A(Config_string.MIO14_2输入口3字符串, 3662)
            WriteZiKu(Config_string.MIO14_2输入口4字符串, True)
            string_Conversion_A(Config_string.MIO14_2输入口4字符串, 3677)
            WriteZiKu(Config_string.MIO14_2输入口5字符串, True)
            string_Conversion_A(Config_string.MIO14_2输入口5字符串, 3692)

            WriteZiKu(Config_string.MIO14_2输入口6字符串, True)
            string_Conversion_A(Config_string.MIO14_2输入口6字符串, 3707)
            WriteZiKu(Config_string.MIO14_2转速字符串, True)
            string_Conversion_A(Config_string.MIO14_2转速字符串, 3746)
        End If
        ' The 16 expansion input fields are 15 words apart, from 1366 to 1591, and apply to more
        ' model strings than the block above.
        If InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            WriteZiKu(Config_string.扩展输入口1显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口1显示字符串, 1366)
            WriteZiKu(Config_string.扩展输入口2显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口2显示字符串, 1381)
            WriteZiKu(Config_string.扩展输入口3显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口3显示字符串, 1396)
            WriteZiKu(Config_string.扩展输入口4显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口4显示字符串, 1411)
            WriteZiKu(Config_string.扩展输入口5显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口5显示字符串, 1426)
            WriteZiKu(Config_string.扩展输入口6显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口6显示字符串, 1441)
            WriteZiKu(Config_string.扩展输入口7显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口7显示字符串, 1456)
            WriteZiKu(Config_string.扩展输入口8显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口8显示字符串, 1471)
            WriteZiKu(Config_string.扩展输入口9显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口9显示字符串, 1486)
            WriteZiKu(Config_string.扩展输入口10显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口10显示字符串, 1501)
            WriteZiKu(Config_string.扩展输入口11显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口11显示字符串, 1516)
            WriteZiKu(Config_string.扩展输入口12显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口12显示字符串, 1531)
            WriteZiKu(Config_string.扩展输入口13显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口13显示字符串, 1546)
            WriteZiKu(Config_string.扩展输入口14显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口14显示字符串, 1561)
            WriteZiKu(Config_string.扩展输入口15显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口15显示字符串, 1576)
            WriteZiKu(Config_string.扩展输入口16显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口16显示字符串, 1591)
        End If
        ' AIN24 sensors 15 to 24 are 43 words apart: module 1 runs from 1676 to 2063 and module 2
        ' from 2114 to 2501.
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器15显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器15显示字符串, 1676)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器16显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器16显示字符串, 1719)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器17显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器17显示字符串, 1762)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器18显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器18显示字符串, 1805)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器19显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器19显示字符串, 1848)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器20显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器20显示字符串, 1891)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器21显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器21显示字符串, 1934)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器22显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器22显示字符串, 1977)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器23显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器23显示字符串, 2020)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器24显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器24显示字符串, 2063)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器15显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器15显示字符串, 2114)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器16显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器16显示字符串, 2157)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器17显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器17显示字符串, 2200)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器18显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器18显示字符串, 2243)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器19显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器19显示字符串, 2286)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器20显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器20显示字符串, 2329)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器21显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器21显示字符串, 2372)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器22显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器22显示字符串, 2415)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器23显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器23显示字符串, 2458)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器24显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器24显示字符串, 2501)
        End If
        ' EXP_AIN8_Normal fields 1 to 8 are also 43 words apart, from 3011 to 3312.
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            WriteZiKu(Config_string.EXP_AIN8_Normal_1, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_1, 3011)
            WriteZiKu(Config_string.EXP_AIN8_Normal_2, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_2, 3054)
            WriteZiKu(Config_string.EXP_AIN8_Normal_3, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_3, 3097)
            WriteZiKu(Config_string.EXP_AIN8_Normal_4, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_4, 3140)
            WriteZiKu(Config_string.EXP_AIN8_Normal_5, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_5, 3183)
            WriteZiKu(Config_string.EXP_AIN8_Normal_6, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_6, 3226)
            WriteZiKu(Config_string.EXP_AIN8_Normal_7, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_7, 3269)
            WriteZiKu(Config_string.EXP_AIN8_Normal_8, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_8, 3312)
        End If

        ' PLC names are encoded only while a PLC write is pending. Slots start every 30 bytes from
        ' 10 to 580 and each conversion fills 20, so the ten bytes after each slot are left
        ' untouched.
        If ComCmd.WritePLC Then
            WriteZiKu(Config_string.函数1显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数1显示字符串, 10)
            WriteZiKu(Config_string.函数2显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数2显示字符串, 40)
            WriteZiKu(Config_string.函数3显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数3显示字符串, 70)
            WriteZiKu(Config_string.函数4显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数4显示字符串, 100)
            WriteZiKu(Config_string.函数5显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数5显示字符串, 130)
            WriteZiKu(Config_string.函数6显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数6显示字符串, 160)
            WriteZiKu(Config_string.函数7显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数7显示字符串, 190)
            WriteZiKu(Config_string.函数8显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数8显示字符串, 220)
            WriteZiKu(Config_string.函数9显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数9显示字符串, 250)
            WriteZiKu(Config_string.函数10显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数10显示字符串, 280)
            WriteZiKu(Config_string.函数11显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数11显示字符串, 310)
            WriteZiKu(Config_string.函数12显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数12显示字符串, 340)
            WriteZiKu(Config_string.函数13显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数13显示字符串, 370)
            WriteZiKu(Config_string.函数14显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数14显示字符串, 400)
            WriteZiKu(Config_string.函数15显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数15显示字符串, 430)
            WriteZiKu(Config_string.函数16显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数16显示字符串, 460)
            WriteZiKu(Config_string.函数17显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数17显示字符串, 490)
            WriteZiKu(Config_string.函数18显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数18显示字符串, 520)
            WriteZiKu(Config_string.函数19显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数19显示字符串, 550)
            WriteZiKu(Config_string.函数20显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数20显示字符串, 580)
        End If
        ' When USB_Com is True the ByteNum check is bypassed and the result is always True.
        If USB_Com = False And Len(ByteNum) > 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''*************************************************************************
    ''功    能：将PLC缓冲中的字符转换成字符串，按PLC字符意义处理(20个字节)
    ''入口参数：N: PLC缓冲中的起始地址
    ''出口参数：字符串
    ''*************************************************************************
    Function Position_Conversion_String_PLC(ByVal N As Integer) As String
        ' Decodes the 20-byte PLC field at N. A byte of &HFA or more starts a two-byte fixed-table
        ' code (or an old concatenated-table code). In the new scheme, &HF0 to &HF9 start a
        ' two-byte editable-table code. Zero bytes are skipped, and other bytes are taken as one
        ' character each.
        Dim I As Integer
        Dim str As String = StrWord + OtherStrWord + LabelStrWord
        Dim tempstr As String = ""
        If PD_ZK_NewMethod() Then
            I = 0
            While I <= 19
                If PLC_Function_Data(N + I) >= &HFA Then
                    ' The position for Mid is (lead - &HFA) * 256 + trail + 1, so the bytes &HFA,
                    ' &H00 give position 1. Mid returns an empty string when the position is past
                    ' the table's end, so such a code adds nothing.
                    tempstr += Mid(ZK_Info.FixZk_Str, (PLC_Function_Data(N + I) - &HFA) * 256 + PLC_Function_Data(N + I + 1) + 1, 1)
                    ' The extra increment skips the trail byte; together with the loop's own
                    ' increment, the index moves by two.
                    I += 1
                ElseIf PLC_Function_Data(N + I) >= &HF0 Then
                    tempstr += Mid(ZK_Info.NewZK_Str, (PLC_Function_Data(N + I) - &HF0) * 256 + PLC_Function_Data(N + I + 1) + 1, 1)
                    I += 1
                ElseIf PLC_Function_Data(N + I) <> 0 Then
                    tempstr += ChrW(PLC_Function_Data(N + I))
                End If
                I += 1
            End While
        Else
            ' The old scheme has no editable-table range, so bytes &HF0 to &HF9 come out as single
            ' characters through ChrW.
            I = 0
            While I <= 19
                If PLC_Function_Data(N + I) >= &HFA Then
                    tempstr += Mid(str, (PLC_Function_Data(N + I) - &HFA) * 256 + PLC_Function_Data(N + I + 1) + 1, 1)
                    I += 1
                ElseIf PLC_Function_Data(N + I) <> 0 Then
                    tempstr += ChrW(PLC_Function_Data(N + I))
                End If
                I += 1
            End While
        End If
        ' Trim removes the &H20 padding written by String_Conversion_Postion_PLC, and also any
        ' leading spaces of the text itself.
        Return (Trim(tempstr))
    End Function
    ''' <summary>
    ''' Decodes the ten words InData(N) to InData(N+9) back to text, undoing the layout of
    ''' string_Conversion_A. Each word's low byte comes first in the stream. A lead byte at the end
    ''' of one word is held in Int1 until its trail byte arrives at the start of the next word.
    ''' </summary>
    Function string_Conversion_B(ByVal N As Int16) As String
        Dim I As Byte = 0
        Dim TemoByte As UInt16 = 0, Int1 As UInt16 = 0
        Dim s As String
        Dim Temp As UInt16 = 0
        s = ""
        If PD_ZK_NewMethod() Then
            For I = 0 To 9
                Temp = InData(N + I)
                ' Swaps the halves so that TemoByte >> 8 is the earlier byte and TemoByte And &HFF
                ' the later one. A stored &HFB41 gives TemoByte = &H41FB, meaning "A" followed by
                ' the lead byte &HFB.
                TemoByte = (Temp And &HFF) * 256 + (Temp >> 8)
                ' Int1 = 0 means no lead byte is held from the previous word.
                If Int1 = 0 Then
                    ' A word whose earlier byte is a lead byte (&HF0 or above) is a complete table
                    ' code. &HFA upwards selects the fixed table; &HF0 to &HF9 select the editable
                    ' one.
                    If TemoByte >= &HF000 Then
                        If TemoByte >= &HFA00 Then
                            Temp = ((TemoByte >> 8) - &HFA) * 256 + (TemoByte And &HFF)
                            ' Positions at or past the table length give two spaces instead of a
                            ' character. Temp is already 0-based here, hence Mid(..., Temp + 1).
                            If Temp >= Len(ZK_Info.FixZk_Str) Then
                                s += "  "
                            Else
                                s += Mid(ZK_Info.FixZk_Str, Temp + 1, 1)
                            End If
                        Else
                            Temp = ((TemoByte >> 8) - &HF0) * 256 + (TemoByte And &HFF)
                            If Temp >= Len(ZK_Info.NewZK_Str) Then
                                s += "  "
                            Else
                                s += Mid(ZK_Info.NewZK_Str, Temp + 1, 1)
                            End If
                        End If
                    Else
                        ' The earlier byte is an ordinary character. The later byte is either the
                        ' lead of a code split across words, which is kept in Int1, or another
                        ' ordinary character.
                        s += Chr(TemoByte >> 8)
                        If (TemoByte And &HFF) >= &HF0 Then
                            Int1 = TemoByte And &HFF
                        Else
                            s += Chr(TemoByte And &HFF)
                            Int1 = 0
                        End If
                    End If
                Else
                    ' Completes a split code from the held lead byte and this word's earlier byte.
                    ' Trace: after &H41FB leaves Int1 = &HFB, a word stored as &H202B gives Temp =
                    ' (&HFB - &HFA) * 256 + &H2B = 299, which is table position 300. Its later
                    ' byte &H20 then adds a space.
                    If Int1 >= &HFA Then
                        Temp = ((Int1 - &HFA) * 256 + (TemoByte >> 8))
                        If Temp >= Len(ZK_Info.FixZk_Str) Then
                            s += "  "
                        Else
                            s += Mid(ZK_Info.FixZk_Str, Temp + 1, 1)
                        End If
                    Else
                        Temp = ((Int1 - &HF0) * 256 + (TemoByte >> 8))
                        If Temp >= Len(ZK_Info.NewZK_Str) Then
                            s += "  "
                        Else
                            s += Mid(ZK_Info.NewZK_Str, Temp + 1, 1)
                        End If
                    End If
                    ' This word's later byte is handled as in the no-pending case: it is held if
                    ' it is a lead byte, otherwise appended.
                    If (TemoByte And &HFF) >= &HF0 Then
                        Int1 = TemoByte And &HFF
                    Else
                        s += Chr(TemoByte And &HFF)
                        Int1 = 0
                    End If
                End If
            Next
            ' Trim drops the &H20 padding.
            Return (Trim(s))
        Else
            ' In the old scheme lead bytes start at &HFA. The 0-based position is split back into
            ' StrWord, OtherStrWord or LabelStrWord using their lengths, in the same order
            ' string_Conversion_A searched them.
            For I = 0 To 9
                Temp = InData(N + I)
                TemoByte = (Temp And &HFF) * 256 + (Temp >> 8)
                If Int1 = 0 Then
                    If TemoByte >= &HFA00 Then
                        Temp = ((TemoByte >> 8) - &HFA) * 256 + (TemoByte And &HFF)
                        ' Positions past all three strings give two spaces.
                        If Temp >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                            s += "  "
                        ElseIf Temp >= Len(StrWord) + Len(OtherStrWord) Then
                            Temp -= Len(StrWord) + Len(OtherStrWord)
                            s += Mid(LabelStrWord, Temp + 1, 1)
                        ElseIf Temp >= Len(StrWord) Then
                            Temp -= Len(StrWord)
                            s += Mid(OtherStrWord, Temp + 1, 1)
                        Else
                            s += Mid(StrWord, Temp + 1, 1)
                        End If
                    Else
                        s += Chr(TemoByte >> 8)
                        If (TemoByte And &HFF) >= &HFA Then
                            Int1 = TemoByte And &HFF
                        Else
                            s += Chr(TemoByte And &HFF)
                            Int1 = 0
                        End If
                    End If
                Else
                    ' Split codes are mapped here without the past-the-end test; a position beyond
                    ' LabelStrWord gives Mid's empty result.
                    Temp = ((Int1 - &HFA) * 256 + (TemoByte >> 8))
                    If Temp >= Len(StrWord) + Len(OtherStrWord) Then
                        Temp -= Len(StrWord) + Len(OtherStrWord)
                        s += Mid(LabelStrWord, Temp + 1, 1)
                    ElseIf Temp >= Len(StrWord) Then
                        Temp -= Len(StrWord)
                        s += Mid(OtherStrWord, Temp + 1, 1)
                    Else
                        s += Mid(StrWord, Temp + 1, 1)
                    End If
                    If (TemoByte And &HFF) >= &HFA Then
                        Int1 = TemoByte And &HFF
                    Else
                        s += Chr(TemoByte And &HFF)
                        Int1 = 0
                    End If
                End If
            Next
            Return (Trim(s))
        End If
    End Function
    ''' <summary>
    ''' Fills the Config_string fields from InData, using the same offsets and model-string
    ''' conditions as Config_string_Conversion_A, and then fills the PLC function names from
    ''' PLC_Function_Data. ReadConfig calls it only after ReadModConfig succeeds.
    ''' </summary>
    Public Sub Config_string_Conversion_B()
        Config_string.传感器1字符串 = string_Conversion_B(317)
        Config_string.传感器2字符串 = string_Conversion_B(368)
        Config_string.传感器3字符串 = string_Conversion_B(411)
        Config_string.传感器4字符串 = string_Conversion_B(458)
        Config_string.传感器5字符串 = string_Conversion_B(501)

        Config_string.开关量输入口1显示字符串 = string_Conversion_B(516)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(531)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(546)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(561)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(576)
        Config_string.开关量输入口6显示字符串 = string_Conversion_B(591)
        Config_string.开关量输入口7显示字符串 = string_Conversion_B(606)
        Config_string.开关量输入口8显示字符串 = string_Conversion_B(621)
        Config_string.开关量输入口9显示字符串 = string_Conversion_B(636)
        Config_string.开关量输入口10显示字符串 = string_Conversion_B(651)
        Config_string.开关量输入口11显示字符串 = string_Conversion_B(666)
        Config_string.开关量输入口12显示字符串 = string_Conversion_B(681)

        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Config_string.维护1报警显示字符串 = string_Conversion_B(1288)
            Config_string.维护2报警显示字符串 = string_Conversion_B(1308)
            Config_string.维护3报警显示字符串 = string_Conversion_B(1328)
            Config_string.扩展AIN8模块可编程传感器1显示字符串 = string_Conversion_B(2896)
            Config_string.扩展AIN8模块可编程传感器2显示字符串 = string_Conversion_B(2906)
            Config_string.扩展AIN8模块可编程传感器3显示字符串 = string_Conversion_B(2916)
            Config_string.扩展AIN8模块可编程传感器4显示字符串 = string_Conversion_B(2926)
            Config_string.扩展AIN8模块可编程传感器5显示字符串 = string_Conversion_B(2936)
            Config_string.扩展AIN8模块可编程传感器6显示字符串 = string_Conversion_B(2946)
            Config_string.扩展AIN8模块可编程传感器7显示字符串 = string_Conversion_B(2956)
            Config_string.扩展AIN8模块可编程传感器8显示字符串 = string_Conversion_B(2966)

            Config_string.MIO14_1传感器1字符串 = string_Conversion_B(3357)
            Config_string.MIO14_1传感器2字符串 = string_Conversion_B(3400)
            Config_string.MIO14_1输入口1字符串 = string_Conversion_B(3415)
            Config_string.MIO14_1输入口2字符串 = string_Conversion_B(3430)
            Config_string.MIO14_1输入口3字符串 = string_Conversion_B(3445)
            Config_string.MIO14_1输入口4字符串 = string_Conversion_B(3460)
            Config_string.MIO14_1输入口5字符串 = string_Conversion_B(3475)
            Config_string.MIO14_1输入口6字符串 = string_Conversion_B(3490)
            Config_string.MIO14_1转速字符串 = string_Conversion_B(3529)

            Config_string.MIO14_2传感器1字符串 = string_Conversion_B(3574)
            Config_string.MIO14_2传感器2字符串 = string_Conversion_B(3617)
            Config_string.MIO14_2输入口1字符串 = string_Conversion_B(3632)
            Config_string.MIO14_2输入口2字符串 = string_Conversion_B(3647)
            Config_string.MIO14_2输入口3字符串 = string_Conversion_B(3662)
            Config_string.MIO14_2输入口4字符串 = string_Conversion_B(3677)
            Config_string.MIO14_2输入口5字符串 = string_Conversion_B(3692)
            Config_string.MIO14_2输入口6字符串 = string_Conversion_B(3707)
            Config_string.MIO14_2转速字符串 = string_Conversion_B(3746)
        End If
        ' This condition lists the same six model strings as the matching block in
        ' Config_string_Conversion_A, in a different order.
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Config_string.扩展输入口1显示字符串 = string_Conversion_B(1366)
            Config_string.扩展输入口2显示字符串 = string_Conversion_B(1381)
            Config_string.扩展输入口3显示字符串 = string_Conversion_B(1396)
            Config_string.扩展输入口4显示字符串 = string_Conversion_B(1411)
            Config_string.扩展输入口5显示字符串 = string_Conversion_B(1426)
            Config_string.扩展输入口6显示字符串 = string_Conversion_B(1441)
            Config_string.扩展输入口7显示字符串 = string_Conversion_B(1456)
            Config_string.扩展输入口8显示字符串 = string_Conversion_B(1471)
            Config_string.扩展输入口9显示字符串 = string_Conversion_B(1486)
            Config_string.扩展输入口10显示字符串 = string_Conversion_B(1501)
            Config_string.扩展输入口11显示字符串 = string_Conversion_B(1516)
            Config_string.扩展输入口12显示字符串 = string_Conversion_B(1531)
            Config_string.扩展输入口13显示字符串 = string_Conversion_B(1546)
            Config_string.扩展输入口14显示字符串 = string_Conversion_B(1561)
            Config_string.扩展输入口15显示字符串 = string_Conversion_B(1576)
            Config_string.扩展输入口16显示字符串 = string_Conversion_B(1591)
        End If
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Config_string.扩展AIN24模块1可编程传感器15显示字符串 = string_Conversion_B(1676)
            Config_string.扩展AIN24模块1可编程传感器16显示字符串 = string_Conversion_B(1719)
            Config_string.扩展AIN24模块1可编程传感器17显示字符串 = string_Conversion_B(1762)
            Config_string.扩展AIN24模块1可编程传感器18显示字符串 = string_Conversion_B(1805)
            Config_string.扩展AIN24模块1可编程传感器19显示字符串 = string_Conversion_B(1848)
            Config_string.扩展AIN24模块1可编程传感器20显示字符串 = string_Conversion_B(1891)
            Config_string.扩展AIN24模块1可编程传感器21显示字符串 = string_Conversion_B(1934)
            Config_string.扩展AIN24模块1可编程传感器22显示字符串 = string_Conversion_B(1977)
            Config_string.扩展AIN24模块1可编程传感器23显示字符串 = string_Conversion_B(2020)
            Config_string.扩展AIN24模块1可编程传感器24显示字符串 = string_Conversion_B(2063)
            Config_string.扩展AIN24模块2可编程传感器15显示字符串 = string_Conversion_B(2114)
            Config_string.扩展AIN24模块2可编程传感器16显示字符串 = string_Conversion_B(2157)
            Config_string.扩展AIN24模块2可编程传感器17显示字符串 = string_Conversion_B(2200)
            Config_string.扩展AIN24模块2可编程传感器18显示字符串 = string_Conversion_B(2243)
            Config_string.扩展AIN24模块2可编程传感器19显示字符串 = string_Conversion_B(2286)
            Config_string.扩展AIN24模块2可编程传感器20显示字符串 = string_Conversion_B(2329)
            Config_string.扩展AIN24模块2可编程传感器21显示字符串 = string_Conversion_B(2372)
            Config_string.扩展AIN24模块2可编程传感器22显示字符串 = string_Conversion_B(2415)
            Config_string.扩展AIN24模块2可编程传感器23显示字符串 = string_Conversion_B(2458)
            Config_string.扩展AIN24模块2可编程传感器24显示字符串 = string_Conversion_B(2501)
        End If
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then

            Config_string.EXP_AIN8_Normal_1 = string_Conversion_B(3011)
            Config_string.EXP_AIN8_Normal_2 = string_Conversion_B(3054)
            Config_string.EXP_AIN8_Normal_3 = string_Conversion_B(3097)
            Config_string.EXP_AIN8_Normal_4 = string_Conversion_B(3140)
            Config_string.EXP_AIN8_Normal_5 = string_Conversion_B(3183)
            Config_string.EXP_AIN8_Normal_6 = string_Conversion_B(3226)
            Config_string.EXP_AIN8_Normal_7 = string_Conversion_B(3269)
            Config_string.EXP_AIN8_Normal_8 = string_Conversion_B(3312)
        End If
        ' The PLC names are decoded only for codes 9311/9321 with RealTimeData(171) of 12 or more,
        ' or 9510 to 9540 with 26 or more. And binds tighter than Or, so each threshold applies to
        ' its own group. Otherwise the 函数 fields keep their previous values.
        If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And RealTimeData(171) >= 12 Or (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 26 Then
            Config_string.函数1显示字符串 = Position_Conversion_String_PLC(10)
            Config_string.函数2显示字符串 = Position_Conversion_String_PLC(40)
            Config_string.函数3显示字符串 = Position_Conversion_String_PLC(70)
            Config_string.函数4显示字符串 = Position_Conversion_String_PLC(100)
            Config_string.函数5显示字符串 = Position_Conversion_String_PLC(130)
            Config_string.函数6显示字符串 = Position_Conversion_String_PLC(160)
            Config_string.函数7显示字符串 = Position_Conversion_String_PLC(190)
            Config_string.函数8显示字符串 = Position_Conversion_String_PLC(220)
            Config_string.函数9显示字符串 = Position_Conversion_String_PLC(250)
            Config_string.函数10显示字符串 = Position_Conversion_String_PLC(280)
            Config_string.函数11显示字符串 = Position_Conversion_String_PLC(310)
            Config_string.函数12显示字符串 = Position_Conversion_String_PLC(340)
            Config_string.函数13显示字符串 = Position_Conversion_String_PLC(370)
            Config_string.函数14显示字符串 = Position_Conversion_String_PLC(400)
            Config_string.函数15显示字符串 = Position_Conversion_String_PLC(430)
            Config_string.函数16显示字符串 = Position_Conversion_String_PLC(460)
            Config_string.函数17显示字符串 = Position_Conversion_String_PLC(490)
            Config_string.函数18显示字符串 = Position_Conversion_String_PLC(520)
            Config_string.函数19显示字符串 = Position_Conversion_String_PLC(550)
            Config_string.函数20显示字符串 = Position_Conversion_String_PLC(580)
        End If
    End Sub
    ''' <summary>
    ''' Reads the configuration and turns it into text fields. If ReadModConfig returns False, the
    ''' decode is skipped, the text fields keep their old values and False is returned.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        ' Return Nothing from a Boolean function yields False, so while Com_Hold is set the call
        ' reports failure and changes nothing.
        If [Com_Hold] Then Return Nothing
        ReadWriteFlag = False
        If ReadModConfig() = False Then Return False
        Config_string_Conversion_B()
        Return True
    End Function
    ''' <summary>
    ''' Sends every IndataConfig word that differs from ModConfig, one word per ReadWriteData call,
    ''' to an address derived from the word's index. The index ranges and skips depend on the model
    ''' code RealTimeData(170) and the threshold value RealTimeData(171). ModConfig is only compared
    ''' here, never updated. The result is taken from the progress bar at the end.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        Dim I As Integer, ADDR As UInt16 = 0
        Dim suc As Boolean = True
        ' WriteConfig starts False; only the progress check at the end can set it True.
        WriteConfig = False

        ' While Com_Hold is set, the function returns Nothing (that is, False) before the progress
        ' bar or any word is touched.
        If [Com_Hold] Then Return Nothing

        ' GetLongLength(0) covers every allocated index. Indices that no range below maps keep suc
        ' True and are skipped.
        For I = 0 To IndataConfig.GetLongLength(0) - 1
            ' A word is considered only when it changed and CancelFlag is non-zero. Once
            ' CancelFlag is 0, the Else branch below ends the function.
            If ModConfig(I) <> IndataConfig(I) And CancelFlag <> 0 Then
                ' suc True means "skip this index". Each range that maps the index sets ADDR and
                ' clears suc, and later rules may set it back to True.
                suc = True
                ' The first ranges map contiguously: indices 0 to 25 go to &H3E8 onward and 26 to
                ' 38 go to &H44C onward, so index 30 is written at &H44C + 4 = &H450.
                If I < 26 Then
                    ADDR = &H3E8 + I
                    suc = False
                End If
                If I >= 26 And I < 39 Then
                    ADDR = &H44C + I - 26
                    suc = False
                End If
                ' For indices 39 to 82, how much of the tail is written depends on
                ' RealTimeData(171) for the 95xx codes. A value of 90 or more keeps all of them,
                ' 87 skips 80 onward, and 86 skips 79 onward. Every other case, including other
                ' model codes, skips 77 onward.
                If I >= 39 And I < 83 Then
                    ADDR = &H4B0 + I - 39
                    suc = False
                    If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 90 Then

                    ElseIf (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 87 Then
                        If I >= 80 Then suc = True
                    ElseIf (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 86 Then
                        If I >= 79 Then suc = True
                    Else
                        If I >= 77 Then suc = True
                    End If
                End If
                If I >= 83 And I < 122 Then
                    ADDR = &H514 + I - 83
                    suc = False
                End If
                If I >= 122 And I < 141 Then
                    ADDR = &H578 + I - 122
                    suc = False
                End If
                ' Index 148 is written only for 95xx codes with RealTimeData(171) of 86 or more,
                ' or for 9560 with 34 or more; And binds before Or.
                If I >= 141 And I < 149 Then
                    ADDR = &H5DC + I - 141
                    suc = False
                    If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 86 Or RealTimeData(170) = 9560 And RealTimeData(171) >= 34 Then

                    Else
                        If I >= 148 Then suc = True
                    End If
                End If
                If I >= 149 And I < 159 Then
                    ADDR = &H640 + I - 149
                    suc = False
                End If
                If I >= 159 And I < 266 Then
                    ADDR = &H6A4 + I - 159
                    suc = False
                End If
                If I >= 266 And I < 284 Then
                    ADDR = &H76C + I - 266
                    suc = False
                End If
                ' Example: index 300 lies in the range 284 to 510 and is written at &H7D0 + 16 =
                ' &H7E0.
                If I >= 284 And I < 511 Then
                    ADDR = &H7D0 + I - 284
                    suc = False
                End If
                ' num_exp is how many indices at the top of the 511 to 705 range are never
                ' written. It is 75 for the listed codes, except that 9530/9540 get 0 when
                ' RealTimeData(171) is 64 or more or is 0. 9510 gets 90 and 9520 gets 75, unless
                ' RealTimeData(171) exceeds 63 or is 0, which gives 0. All other codes get 90.
                Dim num_exp As Int16 = 0
                If RealTimeData(170) = 9610 Or RealTimeData(170) = 9620 Or RealTimeData(170) = 9560 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                    num_exp = 75
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If RealTimeData(171) >= 64 Or RealTimeData(171) = 0 Then
                            num_exp = 0
                        End If
                    End If
                ElseIf RealTimeData(170) = 9510 Then
                    If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                        num_exp = 0
                    Else
                        num_exp = 90
                    End If
                ElseIf RealTimeData(170) = 9520 Then
                    If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                        num_exp = 0
                    Else
                        num_exp = 75
                    End If
                Else
                    num_exp = 90
                End If
                ' With num_exp 75, indices 511 to 630 go to &H9C4 onward and 631 to 705 are
                ' skipped by the Continue For below; with 90 the cut is at 616.
                If I >= 511 And I < 706 - num_exp Then
                    ADDR = &H9C4 + I - 511
                    suc = False
                End If

                ' Continue For also skips the progress update for these indices, so the bar jumps
                ' once the loop passes them.
                If I >= 706 - num_exp And I < 706 Then
                    Continue For
                End If
                ' For code 9120 only the first 86 indices of 706 to 891 are written; 792 onward
                ' are skipped with Continue For.
                If I >= 706 And I < 892 Then
                    If RealTimeData(170) = 9120 Then
                        If I >= 706 + 86 Then Continue For
                    End If
                    ADDR = &HBB8 + I - 706
                    suc = False
                End If

                ' Indices 892 to 921 form three blocks of ten, at &HFA0, &H1004 and &H1068.
                If I >= 892 And I < 892 + 10 Then
                    ADDR = &HFA0 + I - 892
                    suc = False
                End If
                If I >= 892 + 10 And I < 892 + 20 Then
                    ADDR = &H1004 + I - 892 - 10
                    suc = False
                End If
                If I >= 892 + 20 And I < 892 + 30 Then
                    ADDR = &H1068 + I - 892 - 10 - 10
                    suc = False
                End If
                ' From index 922 on, the listed model codes get the ranges below. Code 9120 has
                ' its own map, and any other code skips everything from 922.
                If RealTimeData(170) = "9510" Or RealTimeData(170) = "9520" Or RealTimeData(170) = "9610" Or RealTimeData(170) = "9620" Or RealTimeData(170) = "9560" Or RealTimeData(170) = "9580" Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                    ' Code 9560 with RealTimeData(171) of 30 or more writes indices 922 to 948 at
                    ' &H402 onward; every other listed case stops at 940.
                    If RealTimeData(170) = "9560" And RealTimeData(171) >= 30 Then
                        If I >= 922 And I < 949 Then
                            ADDR = &H402 + I - 922
                            suc = False
                        End If
                    Else
                        If I >= 922 And I < 941 Then
                            ADDR = &H402 + I - 922
                            suc = False
                        End If
                    End If
                    If I >= 949 And I < 964 Then
                        ADDR = &H58B + I - 949
                        suc = False
                    End If
                    If I >= 964 And I < 988 Then
                        ADDR = &H64A + I - 964
                        suc = False
                    End If
                    ' Indices 988 to 1092 (105 words) go to &H10CC onward. The last one, 1092, is
                    ' skipped unless the code is 9560 with RealTimeData(171) of 36 or more.
                    If I >= 988 And I < 988 + 10 * 9 + 15 Then
                        ADDR = &H10CC + I - 988
                        suc = False
                        If RealTimeData(170) = 9560 And RealTimeData(171) >= 36 Then
                        Else
                            If I >= 988 + 10 * 9 + 14 Then suc = True
                        End If
                    End If

                    ' Indices 1359 to 1634 map to &H1388 and &H1770. This always applies to the
                    ' 95xx codes, and to 9311/9321 only from a RealTimeData(171) of 13.
                    If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If I >= 1359 And I < 1601 Then
                            ADDR = &H1388 + I - 1359
                            suc = False
                        End If
                        If I >= 1601 And I < 1635 Then
                            ADDR = &H1770 + I - 1601
                            suc = False
                        End If
                    End If

                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 13 Then
                            If I >= 1359 And I < 1601 Then
                                ADDR = &H1388 + I - 1359
                                suc = False
                            End If
                            If I >= 1601 And I < 1635 Then
                                ADDR = &H1770 + I - 1601
                                suc = False
                            End If
                        End If
                    End If

                    ' Without WriteSync, the listed offsets inside the 988 block are skipped;
                    ' offset 5, for example, is index 993. This check runs after the 988 rule
                    ' above, so it overrides that rule's suc = False.
                    If Not WriteSync Then
                        If I >= 988 And I < 988 + 10 * 9 + 15 Then
                            Select Case I - 988
                                Case 5, 7, 8, 10, 11, 12, 13, 15, 16, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 40, 51, 52, 53, 54, 59, 60
                                    suc = True
                            End Select
                        End If
                    End If
                    ' For 9311/9321: indices 1189 to 1213 go to &H662 onward and 1214 to 1277 go
                    ' to &H77E onward. From 1278, either 81 words (RealTimeData(171) of 75 or
                    ' more) or 60 words go to &H11F8 onward.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If I >= 1189 And I < 1214 Then
                            ADDR = &H662 + I - 1189
                            suc = False
                        End If
                        If I >= 1214 And I < 1214 + 64 Then
                            ADDR = &H77E + I - 1214
                            suc = False
                        End If
                        If RealTimeData(171) >= 75 Then
                            If I >= 1278 And I < 1278 + 81 Then
                                ADDR = &H11F8 + I - 1278
                                suc = False
                            End If
                        Else
                            If I >= 1278 And I < 1278 + 60 Then
                                suc = False
                                ADDR = &H11F8 + I - 1278
                            End If
                        End If

                    End If

                    ' The 1214 to 1277 block is also written for 9560 from 25, and, checked by
                    ' model string, for the four 95xx models from 97.
                    If RealTimeData(170) = 9560 Then
                        If RealTimeData(171) >= 25 Then
                            If I >= 1214 And I < 1214 + 64 Then
                                ADDR = &H77E + I - 1214
                                suc = False
                            End If
                        End If
                    End If

                    If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        If RealTimeData(171) >= 97 Then
                            If I >= 1214 And I < 1214 + 64 Then
                                ADDR = &H77E + I - 1214
                                suc = False
                            End If
                        End If
                    End If

                    ' Two 438-word blocks, 1635 to 2072 at &H1B58 and 2073 to 2510 at &H1D0E, are
                    ' written for 9530/9540, and for 9311/9321 from 13.
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If I >= 1635 And I < 1635 + 438 Then
                            ADDR = &H1B58 + I - 1635
                            suc = False
                        End If
                        If I >= 1635 + 438 And I < 1635 + 438 + 438 Then
                            ADDR = &H1D0E + I - 1635 - 438
                            suc = False
                        End If
                    End If

                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 13 Then
                            If I >= 1635 And I < 1635 + 438 Then
                                ADDR = &H1B58 + I - 1635
                                suc = False
                            End If
                            If I >= 1635 + 438 And I < 1635 + 438 + 438 Then
                                ADDR = &H1D0E + I - 1635 - 438
                                suc = False
                            End If
                        End If
                    End If


                    ' Index 2511 onward maps to &H459. It covers five words when RealTimeData(171)
                    ' reaches 75 (95xx model strings) or 73 (the two (CAN) model strings).
                    ' Otherwise it covers four words from 34 or 25 respectively, and none below
                    ' that.
                    If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        If RealTimeData(171) >= 75 Then
                            If I >= 1635 + 438 + 438 And I < 1635 + 438 + 438 + 5 Then
                                ADDR = &H459 + I - 1635 - 438 - 438
                                suc = False
                            End If
                        Else
                            If RealTimeData(171) >= 34 Then
                                If I >= 1635 + 438 + 438 And I < 1635 + 438 + 438 + 4 Then
                                    ADDR = &H459 + I - 1635 - 438 - 438
                                    suc = False
                                End If
                            End If
                        End If
                    End If
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        If RealTimeData(171) >= 73 Then
                            If I >= 1635 + 438 + 438 And I < 1635 + 438 + 438 + 5 Then
                                ADDR = &H459 + I - 1635 - 438 - 438
                                suc = False
                            End If
                        Else
                            If RealTimeData(171) >= 25 Then
                                If I >= 1635 + 438 + 438 And I < 1635 + 438 + 438 + 4 Then
                                    ADDR = &H459 + I - 1635 - 438 - 438
                                    suc = False
                                End If
                            End If
                        End If
                    End If

                    ' Indices 2516 to 2615 (100 words) go to &H1A90 for 9560 from 36, for
                    ' 9311/9321 from 41 and for the 95xx codes from 44.
                    If RealTimeData(170) = 9560 Then
                        If RealTimeData(171) >= 36 Then
                            If I >= 1635 + 438 + 438 + 5 And I < 1635 + 438 + 438 + 5 + 100 Then
                                ADDR = &H1A90 + I - 1635 - 438 - 438 - 5
                                suc = False
                            End If
                        End If
                    End If

                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 41 Then
                            If I >= 1635 + 438 + 438 + 5 And I < 1635 + 438 + 438 + 5 + 100 Then
                                ADDR = &H1A90 + I - 1635 - 438 - 438 - 5
                                suc = False
                            End If
                        End If
                    End If

                    If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If RealTimeData(171) >= 44 Then
                            If I >= 1635 + 438 + 438 + 5 And I < 1635 + 438 + 438 + 5 + 100 Then
                                ADDR = &H1A90 + I - 1635 - 438 - 438 - 5
                                suc = False
                            End If
                        End If
                    End If

                    ' Indices 2616 to 2975 (360 words) go to &H8000 onward for 9311/9321 from 47.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 47 Then
                            If I >= 1635 + 438 + 438 + 5 + 100 And I < 1635 + 438 + 438 + 5 + 100 + 360 Then
                                ADDR = &H8000 + I - 1635 - 438 - 438 - 5 - 100
                                suc = False
                            End If
                        End If
                    End If

                    ' Indices 2976 to 3321 (346 words) also start at &H8000, but only for
                    ' 9530/9540 from 52. The two families therefore use the same addresses for
                    ' different indices.
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If RealTimeData(171) >= 52 Then
                            If I >= 1635 + 438 + 438 + 5 + 100 + 360 And I < 1635 + 438 + 438 + 5 + 100 + 360 + 346 Then
                                ADDR = &H8000 + I - 1635 - 438 - 438 - 5 - 100 - 360
                                suc = False
                            End If
                        End If
                    End If
                    ' Indices 3322 to 3755 (434 words) go to &H8500 onward for 9311/9321 from 84;
                    ' 3755 is the last index allocated in Works.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 84 Then
                            If I >= 1635 + 438 + 438 + 5 + 100 + 360 + 346 And I < 1635 + 438 + 438 + 5 + 100 + 360 + 346 + 434 Then
                                ADDR = &H8500 + I - 1635 - 438 - 438 - 5 - 100 - 360 - 346
                                suc = False
                            End If
                        End If
                    End If
                ElseIf RealTimeData(170) = 9120 Then
                    ' For code 9120, indices 922 to 1092 and everything from 1189 are skipped.
                    ' Indices 1093 to 1098 go to &H58B onward and 1099 to 1188 to &H8B3 onward.
                    If I >= 922 And I < 1093 Then
                        suc = True
                    End If

                    If I >= 1093 And I < 1099 Then
                        ADDR = &H58B + I - 1093
                        suc = False
                    End If

                    If I >= 1099 And I < 1189 Then
                        ADDR = &H8B3 + I - 1099
                        suc = False
                    End If
                    If I >= 1189 Then
                        suc = True
                    End If

                Else
                    ' Any other model code writes nothing from index 922 on.
                    If I >= 922 Then suc = True
                End If
                ' For 9311/9321 with RealTimeData(171) below 78, index 39 is skipped when its new
                ' value is 41 or more, so such a value is never sent.
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                    If RealTimeData(171) < 78 Then
                        If I = 39 Then
                            If IndataConfig(39) >= 41 Then
                                suc = True
                            End If
                        End If
                    End If
                End If
                If Not suc Then
                    If ReadWriteData(0, 6, ADDR, IndataConfig(I), 0) = False Then
                        If MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) <> MsgBoxResult.Retry Then Exit For Else I -= 1
                    End If
                End If

            Else
                ' A CancelFlag of 0 stops at once with False, hides the bar and the cancel button,
                ' and skips the PLC and picture writes below.
                If CancelFlag = 0 Then
                    WriteConfig = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.TLSBtnCancel.Visible = False
                    Exit Function
                End If
            End If
            FrmMain.ToolStripProgressBar1.Value = 15 + (I * 85) \ (IndataConfig.GetLongLength(0) - 1)
        Next
        ' These run after the loop however it ended, including after Cancel, and each one clears
        ' its own ComCmd flag.
        If ComCmd.WritePLC Then
            ComCmd.WritePLC = False
            WritePLCData()
        End If
        ' WritePicture resets the bar to 0 and sets it to 100 only when it completes, so the check
        ' below then sees WritePicture's value, not the loop's.
        If ComCmd.WritePicture Then
            '写图片数据
            WritePicture()
            ComCmd.WritePicture = False
        End If
        ' True only when the bar reads 100: either the loop reached its last index without Cancel,
        ' or WritePicture ran to completion.
        If FrmMain.ToolStripProgressBar1.Value = 100 Then WriteConfig = True
        FrmMain.ToolStripProgressBar1.Visible = False
        FrmMain.TLSBtnCancel.Visible = False
    End Function

    ''' <summary>
    ''' Sends the lengths of the character tables, and then their code strings, to the area from
    ''' &amp;H4E20. ByteNum is reused as the payload. On success ComCmd.ReadUcode is set and
    ''' WStrWordUcodeFlag cleared; on failure Button2 is re-enabled and WorkNum zeroed.
    ''' </summary>
    Public Sub WriteUcode()
        Dim addr As UInt16, addr1 As UInt16
        ' Adding &H10000 and dropping the first hex digit gives a zero-padded four-digit length:
        ' 300 gives "1012C" and then "012C". Each length must stay below &H10000, or its leading
        ' digit is lost.
        ByteNum = Hex$(Len(OtherStrWord) + &H10000)
        ByteNum = Mid$(ByteNum, 2, 4)
        ' The three lengths, in the order OtherStrWord, OtherStrAsc, LabelStrWord, make up a
        ' 12-character ByteNum.
        ByteNum += Mid$(Hex$(Len(OtherStrAsc) + &H10000), 2, 4)
        ByteNum += Mid$(Hex$(Len(LabelStrWord) + &H10000), 2, 4)
        ' When WStrWordUcodeFlag is set, the StrWord length is also sent to &H4E20 itself. The
        ' length header goes to &H4E20 + 2 in both cases.
        If WStrWordUcodeFlag Then
            addr = 2
            ReadWriteData(0, 6, &H4E20, Len(StrWord), 0)
        Else
            addr = 2
        End If
        If ReadWriteZiKu(0, 10, &H4E20 + addr, Len(ByteNum), ByteNum) = False Then
            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
            Frm_Translate.Button2.Enabled = True
            WorkNum = 0
            Exit Sub
        End If

        ' With the flag set, all three code strings start at &H4E20 + 8. Without it, the offset
        ' skips Len(StrWord) * 2 positions, giving for example &H4E20 + 208 for a 100-character
        ' StrWord.
        If WStrWordUcodeFlag Then
            ByteNum = StrWordUcode + OtherStrWordUcode + LabelStrWordUcode
            addr1 = 8
        Else
            ByteNum = OtherStrWordUcode + LabelStrWordUcode
            addr1 = Len(StrWord) * 2 + 8
        End If
        ' Nothing is sent when both remaining code strings are empty.
        If Len(ByteNum) > 0 Then
            If ReadWriteZiKu(0, 10, &H4E20 + addr1, Len(ByteNum), ByteNum) = False Then
                MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' The flag is cleared only after both writes succeed, so after a failure the next call
        ' sends the StrWord length again.
        WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    ''' <summary>
    ''' Sends the editable table's codes to &amp;H4E20 + 8 and then its character count to
    ''' &amp;H4E20 + 1, returning False at the first failed call.
    ''' </summary>
    Public Function WriteUcode_New() As Boolean
        If Not ReadWriteZiKu(0, 10, (&H4E20 + 8), Len(ZK_Info.NewZK_Unicode), ZK_Info.NewZK_Unicode) Then
            Return False
        End If
        If Not ReadWriteData(0, 6, &H4E20 + 1, Len(ZK_Info.NewZK_Str), 0) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends MenuString to mainotherString_Addr in 4096-character slices, each slice advancing the
    ''' address by 2048. First it makes the two code-9 calls (arguments 0 and 1) for every slice
    ''' address, then it does the code-10 writes. Progress runs 30, 40, 70 when ComCmd.WConfig is
    ''' set, otherwise 50, 70, 100. A failure zeroes WorkNum, re-enables Button2 and exits.
    ''' </summary>
    Public Sub WriteFlashString()
        Dim I As Integer, N As Integer
        Dim J As Integer
        ByteNum = MenuString
        ' N counts whole slices; any remainder adds one more block at index N.
        N = Len(ByteNum) \ 4096
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If
        ' When the length is an exact multiple of 4096 there is no remainder block, so only N
        ' blocks are prepared and written.
        If Len(ByteNum) Mod 4096 = 0 Then
            For I = 0 To N - 1
                If ReadWriteZiKu(0, 9, mainotherString_Addr + (I * 2048), 0, "0") = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
                FrmMain.ToolStripProgressBar1.Value = I * 100 \ (IndataConfig.GetLongLength(0) - 1)
                If ReadWriteZiKu(0, 9, mainotherString_Addr + (I * 2048), 1, "0") = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
            Next
        Else
            For I = 0 To N - 1
                If ReadWriteZiKu(0, 9, mainotherString_Addr + (I * 2048), 0, "0") = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, mainotherString_Addr + (I * 2048), 1, "0") = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
            Next
            ' The remainder block at N * 2048 is prepared as well; N - 0 is simply N.
            If ReadWriteZiKu(0, 9, mainotherString_Addr + ((N - 0) * 2048), 0, "0") = False Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, mainotherString_Addr + ((N - 0) * 2048), 1, "0") = False Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True
                Exit Sub
            End If
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If
        If Len(ByteNum) Mod 4096 = 0 Then
            For J = 0 To N - 1
                If ReadWriteZiKu(0, 10, mainotherString_Addr + J * 2048, 4096, ByteNum.Substring(J * 4096, 4096)) = False Then
                    MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
            Next J
        Else
            For J = 0 To N - 1
                If ReadWriteZiKu(0, 10, mainotherString_Addr + J * 2048, 4096, ByteNum.Substring(J * 4096, 4096)) = False Then
                    MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
            Next J
            ' Remainder slice example: for 10000 characters N is 2, the full slices go to +0 and
            ' +2048, and the last 1808 characters, from position 8192, go to +4096.
            If ReadWriteZiKu(0, 10, mainotherString_Addr + (N - 0) * 2048, Len(ByteNum) Mod 4096, ByteNum.Substring((N - 0) * 4096, Len(ByteNum) - (N - 0) * 4096)) = False Then
                MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If
        ' ReturnFlag requests the completion message; it is cleared here so the message appears
        ' only once.
        If ReturnFlag Then
            MsgBox(Common.Info(ParaSet.info_Text.模块配置写入完成))

            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Visible = False
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True
        End If
        ' ByteNum is cleared only on the success path.
        ByteNum = ""
    End Sub
    ''' <summary>
    ''' Single-address variant at &amp;H800C000. It makes the two code-9 calls, one code-10 write of
    ''' the whole MenuString, and then a code-9 call with argument 2. NowWriteZK is True from just
    ''' before the write until the end.
    ''' </summary>
    Public Sub HGM9500_WriteFlashString()
        ByteNum = MenuString
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If
        If Not ReadWriteZiKu(0, 9, &H800C000, 0, "0") Then
            WorkNum = 0
            Frm_Translate.Button2.Enabled = True
            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        ' 300 \ (IndataConfig's last index) is 0 for the 3756 entries set in Works, so the bar
        ' drops from 30 or 50 to 0 until the next step.
        FrmMain.ToolStripProgressBar1.Value = 300 \ (IndataConfig.GetLongLength(0) - 1)
        If ReadWriteZiKu(0, 9, &H800C000, 1, "0") = False Then
            WorkNum = 0
            Frm_Translate.Button2.Enabled = True
            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If
        NowWriteZK = True
        Dim ByteNumLen As Integer = Len(MenuString) / 2
        ' A failed write shows the failure text twice: first plainly, then with the information
        ' style and title.
        If ReadWriteZiKu(0, 10, &H800C000, Len(ByteNum), ByteNum) = False Then
            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
            Frm_Translate.Button2.Enabled = True
            WorkNum = 0

            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        ' The closing code-9 call (argument 2) is made only after the data write succeeded; if it
        ' fails, WorkNum is zeroed and the method exits with a message.
        If ReadWriteZiKu(0, 9, &H800C000, 2, "0") = False Then
            WorkNum = 0
            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If
        If ReturnFlag Then
            MsgBox(Common.Info(ParaSet.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Visible = False
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True
        End If
        ByteNum = ""
        NowWriteZK = False
    End Sub

    ''' <summary>
    ''' Retrying form of HGM9500_WriteFlashString. The address depends on the model code and
    ''' RealTimeData(171), and the whole four-step sequence is tried up to three times. Returns True
    ''' on the first full success, otherwise the default False.
    ''' </summary>
    Public Function HGM9500_WriteFlashString_New() As Boolean
        ByteNum = MenuString
        Dim Addr As UInt64
        ' &H80C0000 is used from RealTimeData(171) 92 for the 95xx codes and from 84 for
        ' 9311/9321; everything else uses &H800C000.
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If RealTimeData(171) >= 92 Then
                Addr = &H80C0000
            Else
                Addr = &H800C000
            End If
        ElseIf RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If RealTimeData(171) >= 84 Then
                Addr = &H80C0000
            Else
                Addr = &H800C000
            End If
        Else
            Addr = &H800C000
        End If


        ' Any failed step restarts from the first code-9 call on the next pass, so a retry repeats
        ' the preparation as well as the write.
        For i As Integer = 0 To 2
            If Not ReadWriteZiKu(0, 9, Addr, 0, "0") Then
                Continue For
            End If
            If Not ReadWriteZiKu(0, 9, Addr, 1, "0") Then
                Continue For
            End If

            NowWriteZK = True
            If Not ReadWriteZiKu(0, 10, Addr, Len(ByteNum), ByteNum) Then
                Continue For
            End If

            If Not ReadWriteZiKu(0, 9, Addr, 2, "0") Then
                Continue For
            End If

            HGM9500_WriteFlashString_New = True
            Exit For
        Next
        ' Reached both after success and after the third failure; either way ByteNum ends empty
        ' and NowWriteZK False.
        ByteNum = ""
        NowWriteZK = False

    End Function

    ''' <summary>
    ''' Builds and writes the character tables, or sends an already prepared table, chosen by
    ''' WriteChinese (checked first) and then WriteOther. Each write is followed by a code-9 call
    ''' with argument 2. WriteFlashZK_OK becomes True whenever the end is reached, even when neither
    ''' flag is set; a failure zeroes WorkNum and returns without setting it.
    ''' </summary>
    Public Sub WriteFlashZK()
        NowWriteZK = True
        ' Any model code above 9500, plus 9311 and 9321, takes all three tables at &H8010000,
        ' and the other table alone at &H801D000.
        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            ' ByteNum becomes GetZiku of every character of StrWord, OtherStrWord and
            ' LabelStrWord, in that order, which is the same order the text encoders use for table
            ' positions.
            If WriteChinese Then
                ByteNum = ""
                Dim M As UInt16
                For M = 1 To Len(StrWord)
                    ByteNum += GetZiku(AscW(Mid(StrWord, M, 1)))
                Next
                For M = 1 To Len(OtherStrWord)
                    ByteNum += GetZiku(AscW(Mid(OtherStrWord, M, 1)))
                Next
                For M = 1 To Len(LabelStrWord)
                    ByteNum += GetZiku(AscW(Mid(LabelStrWord, M, 1)))
                Next
                '获取汉字取模数据
                If Not ReadWriteZiKu(0, 10, &H8010000, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, &H8010000, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            ElseIf WriteOther Then
                ' WriteOther sends ByteNum as it stands. Nothing here fills it, so ByteNum must
                ' already hold the data before this call.
                If Not ReadWriteZiKu(0, 10, &H801D000, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, &H801D000, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If
        Else
            If WriteChinese Then

                ByteNum = ""
                Dim M As UInt16
                ' For other model codes the first 256 characters of StrWord are left out; if
                ' StrWord has 256 characters or fewer, only OtherStrWord and LabelStrWord are
                ' sent.
                For M = 257 To Len(StrWord)
                    ByteNum += GetZiku(AscW(Mid(StrWord, M, 1)))
                Next
                For M = 1 To Len(OtherStrWord)
                    ByteNum += GetZiku(AscW(Mid(OtherStrWord, M, 1)))
                Next
                For M = 1 To Len(LabelStrWord)
                    ByteNum += GetZiku(AscW(Mid(LabelStrWord, M, 1)))
                Next
                If Not ReadWriteZiKu(0, 10, Chinese_Addr + &H1800, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 10, Other_Addr, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Other_Addr, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If

        End If

        ' Reached only when no write failed.
        ByteNum = ""
        NowWriteZK = False
        WriteFlashZK_OK = True
    End Sub

    ''' <summary>
    ''' Makes the two code-9 calls (arguments 0 and 1) on the areas that WriteFlashZK writes for the
    ''' same WriteChinese/WriteOther flags, after setting progress to 10 or 35. A failure zeroes
    ''' WorkNum and stops.
    ''' </summary>
    Public Sub ClrFlashZK()
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 10
        Else
            FrmMain.ToolStripProgressBar1.Value = 35
        End If

        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If WriteChinese Then
                If Not ReadWriteZiKu(0, 9, &H8010000, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, &H8010000, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 9, &H801D000, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, &H801D000, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If

        Else
            If WriteChinese Then
                ' For other model codes, four 2048-unit blocks from Chinese_Addr + &H1800 are
                ' prepared and then Other_Addr as well, so choosing WriteChinese also prepares the
                ' other table's area.
                For i As Integer = 0 To 3
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * i, 0, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * i, 1, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Next

                If Not ReadWriteZiKu(0, 9, Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 9, Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Flag-free version of ClrFlashZK for the editable table. It prepares one area at
    ''' &amp;H8010000 for the newer codes, or four blocks from Chinese_Addr + &amp;H1800 otherwise,
    ''' and leaves Other_Addr alone. Returns False at the first failed call.
    ''' </summary>
    Public Function ClrFlashZK_New() As Boolean
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 10
        Else
            FrmMain.ToolStripProgressBar1.Value = 35
        End If

        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If Not ReadWriteZiKu(0, 9, &H8010000, 0, "0") Then
                Return False
            End If
            If Not ReadWriteZiKu(0, 9, &H8010000, 1, "0") Then
                Return False
            End If

        Else
            For i As Integer = 0 To 3
                If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * i, 0, "0") Then
                    Return False
                End If

                If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * i, 1, "0") Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds ByteNum from GetZiku of each character of ZK_Info.NewZK_Str and writes it to the area
    ''' ClrFlashZK_New prepares, followed by the closing code-9 call with argument 2. Returns False
    ''' at the first failure.
    ''' </summary>
    Public Function WriteFlashZK_New() As Boolean
        NowWriteZK = True
        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            ByteNum = ""
            Dim M As UInt16
            For M = 1 To Len(ZK_Info.NewZK_Str)
                ByteNum += GetZiku(AscW(Mid(ZK_Info.NewZK_Str, M, 1)))
            Next

            '获取汉字取模数据
            If Not ReadWriteZiKu(0, 10, &H8010000, Len(ByteNum), ByteNum) Then
                Return False
            End If

            If Not ReadWriteZiKu(0, 9, &H8010000, 2, "0") Then
                Return False
            End If
        Else
            ByteNum = ""
            Dim M As UInt16
            ' As in WriteFlashZK, the other model codes start from character 257.
            For M = 257 To Len(ZK_Info.NewZK_Str)
                ByteNum += GetZiku(AscW(Mid(ZK_Info.NewZK_Str, M, 1)))
            Next
            If Not ReadWriteZiKu(0, 10, Chinese_Addr + &H1800, Len(ByteNum), ByteNum) Then
                Return False
            End If

            If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800, 2, "0") Then
                Return False
            End If
        End If

        ByteNum = ""
        NowWriteZK = False
        Return True
    End Function

    ''' <summary>
    ''' Clears ByteNum, then reads the file at LanguagePath line by line. For each line it appends
    ''' characters 3 and 4 (Substring(2, 2)) of each of the first 22 comma-separated fields, so a
    ''' field "ab12" adds "12". A line with fewer than 22 fields, or a field shorter than four
    ''' characters, throws; the exception text is shown and the file is closed.
    ''' </summary>
    Private Sub GetOtherLine()
        Dim m As Integer, s As String, Line() As String, arrinfo() As String
        Dim i As Integer, fName As String
        Dim FileIOID As Integer, HTMLSTRING As Integer
        m = 0
        s = ""
        ReDim arrinfo(25)
        ByteNum = ""
        fName = LanguagePath
        Try
            ' FreeFile supplies an unused file number for the FileOpen, LineInput and FileClose
            ' calls.
            FileIOID = FreeFile()
            FileOpen(FileIOID, fName, OpenMode.Input)
            While Not EOF(FileIOID)
                s = LineInput(FileIOID)
                arrinfo = Split(s, ",")
                For i = 0 To 21
                    ByteNum += arrinfo(i).Substring(2, 2)
                Next
                HTMLSTRING += 1
            End While
            FileClose(FileIOID)
        Catch ex As Exception
            MsgBox(ex.ToString)
            FileClose(FileIOID)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the event log into EventLog as rows of four strings (type, text, date, time) and then
    ''' shows it with Frm_Event.ReadLog. Records are four words each, with record r at 10000 + 4 * r
    ''' - 2. Any exception returns False.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim I As Integer, J As Integer, K As Integer, s As String, EventNo As Byte, N As Integer
        Dim ListItem As ListViewItem
        Dim EventNum_Start As Integer
        Dim EventNum_Ecu As Integer
        Try
            ' The two header words give the record count I (InData(0)) and the position J
            ' (InData(1)), which changes the read order below.
            If ReadWriteData(ModAddr, 3, 10000, 2, 0) = False Then Return False
            FrmMain.ToolStripProgressBar1.Value = 2
            FrmMain.ToolStripProgressBar1.Visible = True
            I = InData(0)
            J = InData(1)
            ' With no records, EventLog becomes a 1 by 1 array and Frm_Event.ReadLog is not
            ' called.
            If I = 0 Then
                ReDim EventLog(0, 0)
                Return True
            End If
            ' EventNum_Ecu is the count from which the J-dependent order is used: 500 for the 95xx
            ' model strings from RealTimeData(171) 83, otherwise 99.
            If (InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540") And RealTimeData(171) >= 83 Then
                EventNum_Ecu = 500
            Else
                EventNum_Ecu = 99
            End If
            ' One row per record, with columns 0 to 3.
            ReDim EventLog(I - 1, 3)
            N = 0
            If I < EventNum_Ecu Then
                EventNum_Start = N
                For K = 1 To I
                    If ReadWriteData(ModAddr, 3, 10000 + 4 * (I - K + 1) - 2, 4, 0) = False Then Return False
                    FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                    ' The high byte of the first word is the event class; the low byte is the code
                    ' passed to the name lookups.
                    EventNo = InData(0) >> 8
                    Select Case EventNo
                        Case 0
                            If InitValue(0) = "HGM9580" Then
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.模块状态事件)
                            Else
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                            End If
                            s = Common.EventLogName(EventNo, InData(0) Mod 256)
                        Case 1
                            EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                            s = Common.EventLogName(EventNo, InData(0) Mod 256)
                        Case 2
                            EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                            s = Common.EventLogName(EventNo, InData(0) Mod 256)
                        Case 3
                            ' For the 9560 model string, class 3 text comes from EventMainName
                            ' rather than EventLogName.
                            If InitValue(0) = "HGM9560" Then
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.市电状态)
                                s = Common.EventMainName(InData(0) Mod 256)
                            ElseIf InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                ' For the 95xx model strings, class 3 and class 4 rows get only a
                                ' type and a blank text here; the SPN text is filled in by the
                                ' second pass below.
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.DCU报警停机)
                                s = " "
                            Else
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸报警2)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            End If
                        Case 4
                            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.ECU报警停机)
                                s = " "
                            Else
                                EventLog(N, 0) = " "
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            End If
                        Case 5
                            ' For class 5 on the 95xx model strings, the low byte chooses the text
                            ' in column 1 and column 0 is left blank.
                            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                Select Case InData(0) Mod 256
                                    Case 0
                                        EventLog(N, 0) = " "
                                        s = Common.Info(ParaSet.info_Text.ECU警告)
                                    Case 1
                                        EventLog(N, 0) = " "
                                        s = Common.Info(ParaSet.info_Text.DCU警告)
                                    Case 2
                                        EventLog(N, 0) = " "
                                        s = Common.Info(ParaSet.info_Text.再生成功)
                                    Case 3
                                        EventLog(N, 0) = " "
                                        s = Common.Info(ParaSet.info_Text.战斗模式有效)
                                    Case 4
                                        EventLog(N, 0) = " "
                                        s = Common.Info(ParaSet.info_Text.战斗模式无效)
                                    Case Else
                                        EventLog(N, 0) = " "
                                        s = " "
                                End Select
                            Else
                                EventLog(N, 0) = " "
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            End If
                        Case Else
                            EventLog(N, 0) = " "
                            s = Common.EventLogName(EventNo, InData(0) Mod 256)
                    End Select
                    If Len(s) = 0 Then Exit For

                    EventLog(N, 1) = s
                    ' Date layout: "20", then the high byte of word 1, its low byte, and the high
                    ' byte of word 2, each as two digits. Right(..., 2) keeps only the last two
                    ' digits of the first two.
                    EventLog(N, 2) = "20" + Right(Format(CUShort(InData(&H1) >> 8), "00"), 2) + "-" _
                                 + Right(Format(InData(&H1) Mod 256, "00"), 2) + "-" + Format(CUShort(InData(&H2) >> 8), "00")
                    ' Time layout: the low byte of word 2, then the high and low bytes of word 3.
                    EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(CUShort(InData(&H3) >> 8), "00") + ":" _
                                    + Format(InData(&H3) Mod 256, "00")
                    N += 1
                Next
                ' Second pass for the 95xx model strings from 83. It reads three words per record
                ' from &H2EE5 + 3 * (record - 1) and walks the rows again from EventNum_Start in
                ' the same order. For rows whose column 0 holds one of the four ECU/DCU labels, it
                ' replaces column 1 with the SPN/FMI/OC text.
                If (InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540") And RealTimeData(171) >= 83 Then
                    N = EventNum_Start
                    For K = 1 To I
                        If ReadWriteData(ModAddr, 3, &H2EE5 + 3 * (I - K), 3, 0) = False Then Return False
                        Select Case EventLog(N, 0)
                            Case Common.Info(ParaSet.info_Text.ECU报警停机), Common.Info(ParaSet.info_Text.ECU警告),
                                Common.Info(ParaSet.info_Text.DCU报警停机), Common.Info(ParaSet.info_Text.DCU警告)
                                ' Builds the same text as isZero but without the all-zero test.
                                ' SPN comes from CU16toUInt32(InData(1), InData(0)), FMI is the
                                ' low byte of word 2 with selectFMI's letter, and OC is the high
                                ' byte of word 2.
                                EventLog(N, 1) = "SPN=" & SharedFun.CU16toUInt32(InData(1), InData(0)) & "，" & "FMI=" & Format(InData(2) Mod 256, "0") & "，" & selectFMI(InData(2) Mod 256) & "，" & "OC=" & Format(InData(2) >> 8, "0")
                        End Select
                        N += 1
                    Next
                End If
            Else
                EventNum_Start = N
                If J = 0 Then
                    For K = 1 To I
                        If ReadWriteData(ModAddr, 3, 10000 + 4 * (I - K) + 2, 4, 0) = False Then Return False
                        FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                        EventNo = InData(0) >> 8
                        Select Case EventNo
                            Case 0
                                If InitValue(0) = "HGM9580" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.模块状态事件)
                                Else
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                                End If
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 2
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 3
                                If InitValue(0) = "HGM9560" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.市电状态)
                                    s = Common.EventMainName(InData(0) Mod 256)
                                ElseIf InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.DCU报警停机)
                                    s = " "
                                Else
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸报警2)
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case 4
                                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.ECU报警停机)
                                    s = " "
                                Else
                                    EventLog(N, 0) = " "
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case 5
                                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    Select Case InData(0) Mod 256
                                        Case 0
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.ECU警告)
                                        Case 1
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.DCU警告)
                                        Case 2
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.再生成功)
                                        Case 3
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.战斗模式有效)
                                        Case 4
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.战斗模式无效)
                                        Case Else
                                            EventLog(N, 0) = " "
                                            s = " "
                                    End Select
                                Else
                                    EventLog(N, 0) = " "
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case Else
                                EventLog(N, 0) = " "
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                        End Select
                        If Len(s) = 0 Then Exit For

                        EventLog(N, 1) = s
                        EventLog(N, 2) = "20" + Right(Format(CUShort(InData(&H1) >> 8), "00"), 2) + "-" _
                                     + Right(Format(InData(&H1) Mod 256, "00"), 2) + "-" + Format(CUShort(InData(&H2) >> 8), "00")
                        EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(CUShort(InData(&H3) >> 8), "00") + ":" _
                                        + Format(InData(&H3) Mod 256, "00")
                        N += 1
                    Next
                    If (InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540") And RealTimeData(171) >= 83 Then
                        N = EventNum_Start
                        For K = 1 To I
                            If ReadWriteData(ModAddr, 3, &H2EE5 + 3 * (I - K), 3, 0) = False Then Return False
                            Select Case EventLog(N, 0)
                                Case Common.Info(ParaSet.info_Text.ECU报警停机), Common.Info(ParaSet.info_Text.ECU警告),
                                    Common.Info(ParaSet.info_Text.DCU报警停机), Common.Info(ParaSet.info_Text.DCU警告)
                                    EventLog(N, 1) = "SPN=" & SharedFun.CU16toUInt32(InData(1), InData(0)) & "，" & "FMI=" & Format(InData(2) Mod 256, "0") & "，" & selectFMI(InData(2) Mod 256) & "，" & "OC=" & Format(InData(2) >> 8, "0")
                            End Select
                            N += 1
                        Next
                    End If
                Else
                    EventNum_Start = N
                    For K = 1 To J
                        ' K selects record J - K + 1, which is read at 10000 + 4 * (that record) -
                        ' 2.
                        If ReadWriteData(ModAddr, 3, 10000 + 4 * (J - K + 1) - 2, 4, 0) = False Then Return False
                        FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                        EventNo = InData(0) >> 8
                        Select Case EventNo
                            Case 0
                                If InitValue(0) = "HGM9580" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.模块状态事件)
                                Else
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                                End If
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 2
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 3
                                If InitValue(0) = "HGM9560" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.市电状态)
                                    s = Common.EventMainName(InData(0) Mod 256)
                                ElseIf InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.DCU报警停机)
                                    s = " "
                                Else
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸报警2)
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case 4
                                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.ECU报警停机)
                                    s = " "
                                Else
                                    EventLog(N, 0) = " "
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case 5
                                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    Select Case InData(0) Mod 256
                                        Case 0
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.ECU警告)
                                        Case 1
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.DCU警告)
                                        Case 2
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.再生成功)
                                        Case 3
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.战斗模式有效)
                                        Case 4
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.战斗模式无效)
                                        Case Else
                                            EventLog(N, 0) = " "
                                            s = " "
                                    End Select
                                Else
                                    EventLog(N, 0) = " "
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case Else
                                EventLog(N, 0) = " "
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                        End Select
                        If Len(s) = 0 Then Exit For

                        EventLog(N, 1) = s
                        EventLog(N, 2) = "20" + Right(Format(CUShort(InData(&H1) >> 8), "00"), 2) + "-" _
                                     + Right(Format(InData(&H1) Mod 256, "00"), 2) + "-" + Format(CUShort(InData(&H2) >> 8), "00")
                        EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(CUShort(InData(&H3) >> 8), "00") + ":" _
                                        + Format(InData(&H3) Mod 256, "00")
                        N += 1
                    Next
                    If (InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540") And RealTimeData(171) >= 83 Then
                        N = EventNum_Start
                        For K = 1 To J
                            If ReadWriteData(ModAddr, 3, &H2EE5 + 3 * (J - K), 3, 0) = False Then Return False
                            Select Case EventLog(N, 0)
                                Case Common.Info(ParaSet.info_Text.ECU报警停机), Common.Info(ParaSet.info_Text.ECU警告),
                                    Common.Info(ParaSet.info_Text.DCU报警停机), Common.Info(ParaSet.info_Text.DCU警告)
                                    EventLog(N, 1) = "SPN=" & SharedFun.CU16toUInt32(InData(1), InData(0)) & "，" & "FMI=" & Format(InData(2) Mod 256, "0") & "，" & selectFMI(InData(2) Mod 256) & "，" & "OC=" & Format(InData(2) >> 8, "0")
                            End Select
                            N += 1
                        Next
                    End If
                    ' EventNum_Start moves to the first row of the second run, so its SPN pass
                    ' starts at the right row.
                    EventNum_Start = N
                    For K = J + 1 To I
                        If ReadWriteData(ModAddr, 3, 10000 + 4 * (I - K + J + 1) - 2, 4, 0) = False Then Return False
                        FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                        EventNo = InData(0) >> 8
                        Select Case EventNo
                            Case 0
                                If InitValue(0) = "HGM9580" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.模块状态事件)
                                Else
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                                End If
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 2
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                            Case 3
                                If InitValue(0) = "HGM9560" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.市电状态)
                                    s = Common.EventMainName(InData(0) Mod 256)
                                ElseIf InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.DCU报警停机)
                                    s = " "
                                Else
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸报警2)
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case 4
                                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    EventLog(N, 0) = Common.Info(ParaSet.info_Text.ECU报警停机)
                                    s = " "
                                Else
                                    EventLog(N, 0) = " "
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case 5
                                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                                    Select Case InData(0) Mod 256
                                        Case 0
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.ECU警告)
                                        Case 1
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.DCU警告)
                                        Case 2
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.再生成功)
                                        Case 3
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.战斗模式有效)
                                        Case 4
                                            EventLog(N, 0) = " "
                                            s = Common.Info(ParaSet.info_Text.战斗模式无效)
                                        Case Else
                                            EventLog(N, 0) = " "
                                            s = " "
                                    End Select
                                Else
                                    EventLog(N, 0) = " "
                                    s = Common.EventLogName(EventNo, InData(0) Mod 256)
                                End If
                            Case Else
                                EventLog(N, 0) = " "
                                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                        End Select
                        If Len(s) = 0 Then Exit For

                        EventLog(N, 1) = s
                        EventLog(N, 2) = "20" + Right(Format(CUShort(InData(&H1) >> 8), "00"), 2) + "-" _
                                     + Right(Format(InData(&H1) Mod 256, "00"), 2) + "-" + Format(CUShort(InData(&H2) >> 8), "00")
                        EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(CUShort(InData(&H3) >> 8), "00") + ":" _
                                        + Format(InData(&H3) Mod 256, "00")
                        N += 1
                    Next
                    If (InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540") And RealTimeData(171) >= 83 Then
                        N = EventNum_Start
                        For K = J + 1 To I
                            ' 3 * (I - K + J) addresses the same record as the first-pass read for
                            ' this K.
                            If ReadWriteData(ModAddr, 3, &H2EE5 + 3 * (I - K + J), 3, 0) = False Then Return False
                            Select Case EventLog(N, 0)
                                Case Common.Info(ParaSet.info_Text.ECU报警停机), Common.Info(ParaSet.info_Text.ECU警告),
                                    Common.Info(ParaSet.info_Text.DCU报警停机), Common.Info(ParaSet.info_Text.DCU警告)
                                    EventLog(N, 1) = "SPN=" & SharedFun.CU16toUInt32(InData(1), InData(0)) & "，" & "FMI=" & Format(InData(2) Mod 256, "0") & "，" & selectFMI(InData(2) Mod 256) & "，" & "OC=" & Format(InData(2) >> 8, "0")
                            End Select
                            N += 1
                        Next
                    End If
                End If
            End If

            ' ReadLog runs only after every pass succeeded.
            Frm_Event.ReadLog()
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Extended log reader. It fills 30-word records, at 10000 + 30 * (r - 1) + 2, into 31 columns.
    ''' A second pass reads 15-word blocks from &amp;H5208 + 15 * (r - 1) for the SPN columns, and
    ''' Frm_Event_More.ReadLog shows the result. Unlike ReadEventlog there is no exception handler,
    ''' and the count limit is fixed at 99.
    ''' </summary>
    Public Function ReadEventlog_More() As Boolean
        If ReadWriteData(ModAddr, 3, 10000, 2, 0) = False Then Return False
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        Dim I As Integer, J As Integer, K As Integer, s As String, EventNo As Byte, N As Integer
        Dim ListItem As ListViewItem
        Dim EventNum_Start As Integer
        Dim EventNum_Ecu As Integer
        I = InData(0)
        J = InData(1)
        If I = 0 Then
            ReDim EventLog(0, 0)
            Return True
        End If
        ' Columns 0 to 3 are as in ReadEventlog, columns 4 to 25 come from the record's data
        ' words, and columns 26 to 30 come from the second pass.
        ReDim EventLog(I - 1, 30)
        N = 0
        If I < 99 Then
            EventNum_Start = N
            For K = 1 To I
                If ReadWriteData(ModAddr, 3, 10000 + 30 * (I - K) + 2, 30, 0) = False Then Return False
                FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                EventNo = InData(0) >> 8
                ' s comes from the name lookup for every class and only class 5 replaces it; any
                ' class not listed leaves column 0 blank.
                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                Select Case EventNo
                    Case 0
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                    Case 1
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                    Case 2
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                    Case 4
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.其他事件)
                    Case 5
                        Select Case InData(0) Mod 256
                            Case 0
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.ECU警告)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.后处理警告)
                            Case Else
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = " "
                        End Select
                    Case Else
                        EventLog(N, 0) = " "
                End Select
                If Len(s) = 0 Then Exit For
                EventLog(N, 1) = s
                ' Unlike ReadEventlog, the date bytes are not cut with Right, so a byte above 99
                ' prints as three digits.
                EventLog(N, 2) = "20" + Format(InData(&H1) >> 8, "00") + "-" + Format(InData(&H1) Mod 256, "00") + "-" + Format(InData(&H2) >> 8, "00")
                EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(InData(&H3) >> 8, "00") + ":" + Format(InData(&H3) Mod 256, "00")
                EventLog(N, 4) = InData(4)
                EventLog(N, 5) = InData(5)
                EventLog(N, 6) = InData(6)
                EventLog(N, 7) = InData(7)
                EventLog(N, 8) = InData(8)
                EventLog(N, 9) = InData(9)
                ' Words 10 and 17 are divided by 10 and shown with one decimal, so 235 becomes
                ' "23.5"; words 18 to 20 are divided by 10 without formatting.
                EventLog(N, 10) = Format(InData(10) / 10, "0.0")
                EventLog(N, 11) = InData(11)
                EventLog(N, 12) = InData(12)
                EventLog(N, 13) = InData(13)
                EventLog(N, 14) = InData(14)
                EventLog(N, 15) = InData(15)
                EventLog(N, 16) = InData(16)
                EventLog(N, 17) = Format(InData(17) / 10, "0.0")
                EventLog(N, 18) = InData(18) / 10
                EventLog(N, 19) = InData(19) / 10
                EventLog(N, 20) = InData(20) / 10
                ' Word 22 is the high half and word 21 the low half: InData(22) = 1 and InData(21)
                ' = &H86A0 make 100000, shown as "10000.0" after dividing by 10.
                EventLog(N, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                ' 32767 is shown as "++++" and 32766 as "####"; any other value is shown as it is.
                If InData(23) = 32767 Then
                    EventLog(N, 22) = "++++"
                ElseIf InData(23) = 32766 Then
                    EventLog(N, 22) = "####"
                Else
                    EventLog(N, 22) = InData(23)
                End If
                If InData(24) = 32767 Then
                    EventLog(N, 23) = "++++"
                ElseIf InData(24) = 32766 Then
                    EventLog(N, 23) = "####"
                Else
                    ' Unlike the neighbouring words, word 24 is shown through SharedFun.Cint16.
                    EventLog(N, 23) = SharedFun.Cint16(InData(24))
                End If
                If InData(25) = 32767 Then
                    EventLog(N, 24) = "++++"
                ElseIf InData(25) = 32766 Then
                    EventLog(N, 24) = "####"
                Else
                    EventLog(N, 24) = InData(25)
                End If
                If InData(26) = 32767 Then
                    EventLog(N, 25) = "++++"
                ElseIf InData(26) = 32766 Then
                    EventLog(N, 25) = "####"
                Else
                    EventLog(N, 25) = InData(26) / 10
                End If
                N += 1
            Next
            N = EventNum_Start
            For K = 1 To I
                ' Second pass: 15 words for the same record, read as five triples.
                If ReadWriteData(ModAddr, 3, &H5208 + 15 * (I - K), 15, 0) = False Then Return False
                ' Matches on column 1, where class 5 put the ECU警告 or 后处理警告 text; all other rows
                ' leave columns 26 to 30 empty.
                Select Case EventLog(N, 1)
                    Case Common.Info(ParaSet.info_Text.ECU警告), Common.Info(ParaSet.info_Text.后处理警告)
                        EventLog(N, 26) = isZero(InData(0), InData(1), InData(2))
                        EventLog(N, 27) = isZero(InData(3), InData(4), InData(5))
                        EventLog(N, 28) = isZero(InData(6), InData(7), InData(8))
                        EventLog(N, 29) = isZero(InData(9), InData(10), InData(11))
                        EventLog(N, 30) = isZero(InData(12), InData(13), InData(14))
                End Select
                N += 1
            Next
        ElseIf J = 0 Then
            EventNum_Start = N
            For K = 1 To I
                If ReadWriteData(ModAddr, 3, 10000 + 30 * (I - K) + 2, 30, 0) = False Then Return False
                FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                EventNo = InData(0) >> 8
                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                Select Case EventNo
                    Case 0
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                    Case 1
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                    Case 2
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                    Case 4
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.其他事件)
                    Case 5
                        Select Case InData(0) Mod 256
                            Case 0
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.ECU警告)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.后处理警告)
                            Case Else
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = " "
                        End Select
                    Case Else
                        EventLog(N, 0) = " "
                End Select
                If Len(s) = 0 Then Exit For
                EventLog(N, 1) = s
                EventLog(N, 2) = "20" + Format(InData(&H1) >> 8, "00") + "-" + Format(InData(&H1) Mod 256, "00") + "-" + Format(InData(&H2) >> 8, "00")
                EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(InData(&H3) >> 8, "00") + ":" + Format(InData(&H3) Mod 256, "00")
                EventLog(N, 4) = InData(4)
                EventLog(N, 5) = InData(5)
                EventLog(N, 6) = InData(6)
                EventLog(N, 7) = InData(7)
                EventLog(N, 8) = InData(8)
                EventLog(N, 9) = InData(9)
                EventLog(N, 10) = Format(InData(10) / 10, "0.0")
                EventLog(N, 11) = InData(11)
                EventLog(N, 12) = InData(12)
                EventLog(N, 13) = InData(13)
                EventLog(N, 14) = InData(14)
                EventLog(N, 15) = InData(15)
                EventLog(N, 16) = InData(16)
                EventLog(N, 17) = Format(InData(17) / 10, "0.0")
                EventLog(N, 18) = InData(18) / 10
                EventLog(N, 19) = InData(19) / 10
                EventLog(N, 20) = InData(20) / 10
                EventLog(N, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                If InData(23) = 32767 Then
                    EventLog(N, 22) = "++++"
                ElseIf InData(23) = 32766 Then
                    EventLog(N, 22) = "####"
                Else
                    EventLog(N, 22) = InData(23)
                End If
                If InData(24) = 32767 Then
                    EventLog(N, 23) = "++++"
                ElseIf InData(24) = 32766 Then
                    EventLog(N, 23) = "####"
                Else
                    EventLog(N, 23) = SharedFun.Cint16(InData(24))
                End If
                If InData(25) = 32767 Then
                    EventLog(N, 24) = "++++"
                ElseIf InData(25) = 32766 Then
                    EventLog(N, 24) = "####"
                Else
                    EventLog(N, 24) = InData(25)
                End If
                If InData(26) = 32767 Then
                    EventLog(N, 25) = "++++"
                ElseIf InData(26) = 32766 Then
                    EventLog(N, 25) = "####"
                Else
                    EventLog(N, 25) = InData(26) / 10
                End If
                N += 1
            Next
            N = EventNum_Start
            For K = 1 To I
                If ReadWriteData(ModAddr, 3, &H5208 + 15 * (I - K), 15, 0) = False Then Return False
                Select Case EventLog(N, 1)
                    Case Common.Info(ParaSet.info_Text.ECU警告), Common.Info(ParaSet.info_Text.后处理警告)
                        EventLog(N, 26) = isZero(InData(0), InData(1), InData(2))
                        EventLog(N, 27) = isZero(InData(3), InData(4), InData(5))
                        EventLog(N, 28) = isZero(InData(6), InData(7), InData(8))
                        EventLog(N, 29) = isZero(InData(9), InData(10), InData(11))
                        EventLog(N, 30) = isZero(InData(12), InData(13), InData(14))
                End Select
                N += 1
            Next
        Else
            EventNum_Start = N
            For K = 1 To J
                ' In this case records J down to 1 are read first.
                If ReadWriteData(ModAddr, 3, 10000 + 30 * (J - K) + 2, 30, 0) = False Then Return False
                FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                EventNo = InData(0) >> 8
                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                Select Case EventNo
                    Case 0
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                    Case 1
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                    Case 2
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                    Case 4
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.其他事件)
                    Case 5
                        Select Case InData(0) Mod 256
                            Case 0
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.ECU警告)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.后处理警告)
                            Case Else
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = " "
                        End Select
                    Case Else
                        EventLog(N, 0) = " "
                End Select
                If Len(s) = 0 Then Exit For
                EventLog(N, 1) = s
                EventLog(N, 2) = "20" + Format(InData(&H1) >> 8, "00") + "-" + Format(InData(&H1) Mod 256, "00") + "-" + Format(InData(&H2) >> 8, "00")
                EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(InData(&H3) >> 8, "00") + ":" + Format(InData(&H3) Mod 256, "00")
                EventLog(N, 4) = InData(4)
                EventLog(N, 5) = InData(5)
                EventLog(N, 6) = InData(6)
                EventLog(N, 7) = InData(7)
                EventLog(N, 8) = InData(8)
                EventLog(N, 9) = InData(9)
                EventLog(N, 10) = Format(InData(10) / 10, "0.0")
                EventLog(N, 11) = InData(11)
                EventLog(N, 12) = InData(12)
                EventLog(N, 13) = InData(13)
                EventLog(N, 14) = InData(14)
                EventLog(N, 15) = InData(15)
                EventLog(N, 16) = InData(16)
                EventLog(N, 17) = Format(InData(17) / 10, "0.0")
                EventLog(N, 18) = InData(18) / 10
                EventLog(N, 19) = InData(19) / 10
                EventLog(N, 20) = InData(20) / 10
                EventLog(N, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                If InData(23) = 32767 Then
                    EventLog(N, 22) = "++++"
                ElseIf InData(23) = 32766 Then
                    EventLog(N, 22) = "####"
                Else
                    EventLog(N, 22) = InData(23)
                End If
                If InData(24) = 32767 Then
                    EventLog(N, 23) = "++++"
                ElseIf InData(24) = 32766 Then
                    EventLog(N, 23) = "####"
                Else
                    EventLog(N, 23) = SharedFun.Cint16(InData(24))
                End If
                If InData(25) = 32767 Then
                    EventLog(N, 24) = "++++"
                ElseIf InData(25) = 32766 Then
                    EventLog(N, 24) = "####"
                Else
                    EventLog(N, 24) = InData(25)
                End If
                If InData(26) = 32767 Then
                    EventLog(N, 25) = "++++"
                ElseIf InData(26) = 32766 Then
                    EventLog(N, 25) = "####"
                Else
                    EventLog(N, 25) = InData(26) / 10
                End If
                N += 1
            Next
            N = EventNum_Start
            For K = 1 To J
                If ReadWriteData(ModAddr, 3, &H5208 + 15 * (J - K), 15, 0) = False Then Return False
                Select Case EventLog(N, 1)
                    Case Common.Info(ParaSet.info_Text.ECU警告), Common.Info(ParaSet.info_Text.后处理警告)
                        EventLog(N, 26) = isZero(InData(0), InData(1), InData(2))
                        EventLog(N, 27) = isZero(InData(3), InData(4), InData(5))
                        EventLog(N, 28) = isZero(InData(6), InData(7), InData(8))
                        EventLog(N, 29) = isZero(InData(9), InData(10), InData(11))
                        EventLog(N, 30) = isZero(InData(12), InData(13), InData(14))
                End Select
                N += 1
            Next
            EventNum_Start = N
            For K = J + 1 To I
                If ReadWriteData(ModAddr, 3, 10000 + 30 * (I - K + J) + 2, 30, 0) = False Then Return False
                FrmMain.ToolStripProgressBar1.Value = K * 100 \ I
                EventNo = InData(0) >> 8
                s = Common.EventLogName(EventNo, InData(0) Mod 256)
                Select Case EventNo
                    Case 0
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.开停机事件)
                    Case 1
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.停机报警事件)
                    Case 2
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.跳闸停机报警)
                    Case 4
                        EventLog(N, 0) = Common.Info(ParaSet.info_Text.其他事件)
                    Case 5
                        Select Case InData(0) Mod 256
                            Case 0
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.ECU警告)
                            Case 1
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = Common.Info(ParaSet.info_Text.后处理警告)
                            Case Else
                                EventLog(N, 0) = Common.Info(ParaSet.info_Text.警告报警1)
                                s = " "
                        End Select
                    Case Else
                        EventLog(N, 0) = " "
                End Select
                If Len(s) = 0 Then Exit For
                EventLog(N, 1) = s
                EventLog(N, 2) = "20" + Format(InData(&H1) >> 8, "00") + "-" + Format(InData(&H1) Mod 256, "00") + "-" + Format(InData(&H2) >> 8, "00")
                EventLog(N, 3) = Format(InData(&H2) Mod 256, "00") + ":" + Format(InData(&H3) >> 8, "00") + ":" + Format(InData(&H3) Mod 256, "00")
                EventLog(N, 4) = InData(4)
                EventLog(N, 5) = InData(5)
                EventLog(N, 6) = InData(6)
                EventLog(N, 7) = InData(7)
                EventLog(N, 8) = InData(8)
                EventLog(N, 9) = InData(9)
                EventLog(N, 10) = Format(InData(10) / 10, "0.0")
                EventLog(N, 11) = InData(11)
                EventLog(N, 12) = InData(12)
                EventLog(N, 13) = InData(13)
                EventLog(N, 14) = InData(14)
                EventLog(N, 15) = InData(15)
                EventLog(N, 16) = InData(16)
                EventLog(N, 17) = Format(InData(17) / 10, "0.0")
                EventLog(N, 18) = InData(18) / 10
                EventLog(N, 19) = InData(19) / 10
                EventLog(N, 20) = InData(20) / 10
                EventLog(N, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                If InData(23) = 32767 Then
                    EventLog(N, 22) = "++++"
                ElseIf InData(23) = 32766 Then
                    EventLog(N, 22) = "####"
                Else
                    EventLog(N, 22) = InData(23)
                End If
                If InData(24) = 32767 Then
                    EventLog(N, 23) = "++++"
                ElseIf InData(24) = 32766 Then
                    EventLog(N, 23) = "####"
                Else
                    EventLog(N, 23) = SharedFun.Cint16(InData(24))
                End If
                If InData(25) = 32767 Then
                    EventLog(N, 24) = "++++"
                ElseIf InData(25) = 32766 Then
                    EventLog(N, 24) = "####"
                Else
                    EventLog(N, 24) = InData(25)
                End If
                If InData(26) = 32767 Then
                    EventLog(N, 25) = "++++"
                ElseIf InData(26) = 32766 Then
                    EventLog(N, 25) = "####"
                Else
                    EventLog(N, 25) = InData(26) / 10
                End If
                N += 1
            Next
            N = EventNum_Start
            For K = J + 1 To I
                If ReadWriteData(ModAddr, 3, &H5208 + 15 * (I - K + J), 15, 0) = False Then Return False
                Select Case EventLog(N, 1)
                    Case Common.Info(ParaSet.info_Text.ECU警告), Common.Info(ParaSet.info_Text.后处理警告)
                        EventLog(N, 26) = isZero(InData(0), InData(1), InData(2))
                        EventLog(N, 27) = isZero(InData(3), InData(4), InData(5))
                        EventLog(N, 28) = isZero(InData(6), InData(7), InData(8))
                        EventLog(N, 29) = isZero(InData(9), InData(10), InData(11))
                        EventLog(N, 30) = isZero(InData(12), InData(13), InData(14))
                End Select
                N += 1
            Next
        End If
        ' Reached only after both passes of every run completed; a failed read returns False
        ' earlier.
        Frm_Event_More.ReadLog()
        Return True
    End Function
    ''' <summary>
    ''' Formats one SPN/FMI/OC triple, or returns a single space when all three words are 0. With
    ''' int2 = &amp;H0203 the end of the text is "FMI=3，H，OC=2". int1 and int0 are passed to
    ''' CU16toUInt32 in that order to form the SPN.
    ''' </summary>
    Function isZero(ByVal int0 As UInt16, ByVal int1 As UInt16, ByVal int2 As UInt16) As String
        If int0 = 0 And int1 = 0 And int2 = 0 Then
            Return " "
        Else
            Return "SPN=" & SharedFun.CU16toUInt32(int1, int0) & "，" & "FMI=" & Format(int2 Mod 256, "0") & "，" & selectFMI(int2 Mod 256) & "，" & "OC=" & Format(int2 >> 8, "0")
        End If
    End Function

    ''' <summary>
    ''' 写照片
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub WritePicture()
        ' Sends PicData to &H8004000. It makes the two code-9 calls (0 and 1), one code-10 write
        ' of the whole array as hex text, and then code 9 with argument 2. Progress goes 0, 2, 90,
        ' 100, so a failure leaves the bar below 100, which WriteConfig then reports as False.
        FrmMain.ToolStripProgressBar1.Value = 0
        If ReadWriteZiKu(0, 9, &H8004000, 0, "0") = False Then
            WorkNum = 0
            Exit Sub
        End If
        If ReadWriteZiKu(0, 9, &H8004000, 1, "0") = False Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        Dim i As Integer
        Dim j As Integer
        Dim s As String = ""
        ' Goes row by row with two hex digits per element, so 10 gives "0A"; Right keeps only the
        ' last two digits of larger values.
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                s = s & Right("0" & Hex(PicData(i, j)), 2)
            Next
        Next
        If ReadWriteZiKu(0, 10, &H8004000, Len(s), s) = False Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 90
        If ReadWriteZiKu(0, 9, &H8004000, 2, "0") = False Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 100
    End Sub

    ''' <summary>
    ''' Used for the SPN texts in both log readers and in isZero. Values outside the two lists, such
    ''' as 2 or 7 to 14, give "F".
    ''' </summary>
    Public Function selectFMI(ByVal FMI As UInt16) As String
        Select Case FMI
            Case 0, 3, 6, 15, 16
                Return "H"
            Case 1, 4, 5, 17, 18
                Return "L"
            Case Else
                Return "F"
        End Select
    End Function
End Module
