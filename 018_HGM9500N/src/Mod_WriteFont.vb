' Collects the text labels held in the 9500N configuration blocks and PLC byte buffers, finds the
' characters above code 255 that the controller's built-in font lacks, and writes a custom font
' plus its code list to the controller. ReadAllUnicode must run first: it fills the two lists of
' codes the controller already has, and addUnicode compares each label against them. The string
' helpers pack UTF-8 text into 16-bit registers or byte arrays with zero termination, and unpack
' it again. WriteFont drives the sequence and returns False on any failed transfer or exception.
Imports System.Threading

Module Mod_WriteFont
    ''' <summary>
    ''' Register address from which ReadAllUnicode reads the controller's built-in font codes.
    ''' </summary>
    Public Unicode_Normal_Addr As UInt64 = 20500          '默认字库地址
    ''' <summary>
    ''' Base of the custom font area: register +0 holds the built-in code count, +1 the custom code
    ''' count and +4 onward the custom code list, as ReadAllUnicode and WriteFont use it.
    ''' </summary>
    Public Unicode_New_Addr As UInt64 = 20000         '自定义字库地址


    ''' <summary>
    ''' Codes read from the built-in font area by ReadAllUnicode; addUnicode never adds these to
    ''' Unicode_New.
    ''' </summary>
    Public Unicode_Contr_Normal As New List(Of UInt16)               '控制器内 默认的字库 所有字符编码
    ''' <summary>
    ''' Codes already stored in the controller's custom area; they only decide whether
    ''' Flag_WriteNewWord is set.
    ''' </summary>
    Public Unicode_Contr_New As New List(Of UInt16)                  '控制器内 自定义的 字库
    ''' <summary>
    ''' Codes above 255 gathered by addUnicode during one WriteFont pass; cleared at the start of
    ''' each pass.
    ''' </summary>
    Public Unicode_New As New List(Of UInt16)                        '所需的 新字符编码
    ''' <summary>
    ''' Set by addUnicode when a code is in neither controller list; WriteFont does no transfer
    ''' while it stays False.
    ''' </summary>
    Public Flag_WriteNewWord As Boolean

    ''' <summary>
    ''' Rebuilds a UTF-8 string from up to Length registers, two bytes per register, reading
    ''' ModValue or IndataValue. For example, registers &amp;H4241 then &amp;H0043 give bytes 41 42
    ''' 43 and the result "AB" + "C" = "ABC".
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Int16, Optional ByVal Length As Int16 = 10, Optional ByVal fromModValue As Boolean = False) As String
        stringFromConfig = ""
        Dim Pdata As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim x16 As UInt16
            If fromModValue Then
                x16 = Config.ConfigList(Start + i).ModValue
            Else
                x16 = Config.ConfigList(Start + i).IndataValue
            End If
            ' BitConverter gives the low byte first, matching the order string2Config packs with
            ' BitConverter.ToUInt16.
            Dim x8bytes() As Byte = BitConverter.GetBytes(x16)
            ' A register with a zero low byte ends the text, even if its high byte is not zero.
            If x8bytes(0) = 0 Then               '已经到头了
                Exit For
            ElseIf x8bytes(1) = 0 Then         ' x16 < 256  最后一个字节
                Pdata.Add(x8bytes(0))
                Exit For
            Else
                Pdata.AddRange(x8bytes)
            End If
        Next

        Dim UTF As New System.Text.UTF8Encoding
        stringFromConfig = UTF.GetString(Pdata.ToArray)
        ' Trim drops the spaces that the writer may have kept inside the register area.
        stringFromConfig = stringFromConfig.Trim

    End Function

    ''' <summary>
    ''' Packs a trimmed string as UTF-8 into Length registers starting at Start. Characters are
    ''' added whole, so a multi-byte character is never split. Nothing happens for Nothing.
    ''' </summary>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Int16, Optional ByVal Length As Int16 = 10)
        If str Is Nothing Then Exit Sub
        str = str.Trim
        Dim Pdata As New List(Of Byte)                  'Pdata 
        Dim UTF As New System.Text.UTF8Encoding()
        For y As UInt16 = 1 To str.Length      '从第一个，到最后一个
            Dim a As String = Mid(str, y, 1)
            Dim bytes() As Byte = UTF.GetBytes(a)
            ' The >= test keeps at least one zero byte free. With Length 10 there are 20 bytes, so
            ' six 3-byte characters fit (18 bytes), and a seventh (21) ends the loop.
            If bytes.Length + Pdata.Count >= Length * 2 Then   '已经到底了, 防止单个字符 溢出
                Exit For
            Else
                Pdata.AddRange(bytes)
            End If
        Next
        ' Pads with zeros to exactly Length*2 bytes, so every register is written and older longer
        ' text is cleared.
        For y As UInt16 = Pdata.Count + 1 To Length * 2
            Pdata.Add(0)                    '添加空的0
        Next
        For i = 0 To Length - 1
            ' Each byte pair is stored little-endian into IndataValue, so stringFromConfig can
            ' read it back unchanged.
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(Pdata.ToArray, i * 2)
        Next
    End Sub


    ''' <summary>
    ''' Byte-array version of stringFromConfig: reads up to Length bytes from Pdata at Start, stops
    ''' at the first zero, then decodes UTF-8 and trims.
    ''' </summary>
    Public Function stringFromConfig_PLC(ByVal Start As Int16, ByVal Pdata() As Byte, Optional ByVal Length As Int16 = 20) As String
        stringFromConfig_PLC = ""
        Dim Pdata2 As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim p As Byte = Pdata(Start + i)
            If p = 0 Then
                Exit For
            Else
                Pdata2.Add(p)
            End If
        Next

        Dim UTF As New System.Text.UTF8Encoding
        stringFromConfig_PLC = UTF.GetString(Pdata2.ToArray)
        stringFromConfig_PLC = stringFromConfig_PLC.Trim

    End Function

    ''' <summary>
    ''' Byte-array version of string2Config: writes at most Length-1 bytes of text, then zero
    ''' padding, into Pdata from Start to Start+Length-1.
    ''' </summary>
    Public Sub string2Config_PLC(ByVal str As String, ByVal Start As Int16, ByVal Pdata() As Byte, Optional ByVal Length As Int16 = 20)
        If str Is Nothing Then Exit Sub
        str = str.Trim
        Dim Pdata2 As New List(Of Byte)                  'Pdata 
        Dim UTF As New System.Text.UTF8Encoding()
        For y As UInt16 = 1 To str.Length      '从第一个，到最后一个
            Dim a As String = Mid(str, y, 1)
            Dim bytes() As Byte = UTF.GetBytes(a)
            ' As in string2Config, the limit leaves at least one zero terminator and never splits
            ' a character.
            If bytes.Length + Pdata2.Count >= Length Then   '已经到底了, 防止单个字符 溢出
                Exit For
            Else
                Pdata2.AddRange(bytes)
            End If
        Next
        For y As UInt16 = Pdata2.Count + 1 To Length
            Pdata2.Add(0)                    '添加空的0
        Next
        For i = 0 To Length - 1
            ' Pdata is an array, so these writes change the caller's buffer even though it is
            ' passed ByVal.
            Pdata(Start + i) = Pdata2(i)
        Next
    End Sub


    ''' <summary>
    ''' Scans one label and records each UTF-16 code unit above 255 that the built-in font lacks.
    ''' Codes 0–255 are skipped.
    ''' </summary>
    Public Sub addUnicode(ByVal str As String)
        If str Is Nothing Then Exit Sub
        If str.Length = 0 Then Exit Sub
        str = str.Trim()
        Dim Uni As UInt16
        For y As Integer = 0 To str.Length - 1
            Uni = AscW(str.Chars(y))
            ' A new code is only one found in neither the built-in list nor the custom list, so
            ' text that only reuses characters already in the controller does not set the flag.
            If Uni > 255 And Unicode_Contr_Normal.IndexOf(Uni) < 0 And Unicode_Contr_New.IndexOf(Uni) < 0 Then
                Flag_WriteNewWord = True '有新字符
            End If
            ' Unicode_New also collects codes already in the custom area and skips duplicates, so
            ' the custom font written later holds every needed character, not only the newest.
            If Uni > 255 And Unicode_Contr_Normal.IndexOf(Uni) < 0 And Unicode_New.IndexOf(Uni) < 0 Then
                Unicode_New.Add(Uni)
            End If

        Next
    End Sub

    ''' <summary>
    ''' 写入自定义字体
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WriteFont() As Boolean
        Dim str As String = ""                     '返回的值
        ' Gathers the label text of every configured block, then, if any character is new, builds
        ' the font image and sends it in a fixed order: clear directory, configure directory,
        ' write data, mark ready, then write the count and the code list. Returns True when
        ' nothing needs writing.
        Try
            Dim Fontbytes() As Byte
            ' Clearing first keeps codes from an earlier call out of this pass.
            Unicode_New.Clear()                     '防止多次写入 
            Dim entitylist As List(Of FontEntity)
            Flag_WriteNewWord = False

            '写入绝缘检测仪的。               
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Module, 39))
            ' Each call reads a 10-register label at that offset of the block.
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Module, 49))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Sensor, 198))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Sensor, 247))
            ' Input labels sit every 15 registers from 5 to 215, which gives 15 labels.
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 5))       '开关量输入
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 20))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 35))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 50))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 65))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 80))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 95))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 110))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 125))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 140))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 155))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 170))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 185))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 200))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Input, 215))
            ' Output labels sit every 10 registers from 86 to 156.
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 86))      '开关量输出
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 96))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 106))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 116))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 126))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 136))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 146))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_Output, 156))

            ' Expansion input labels sit every 15 registers from 7 to 232.
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 7))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 22))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 37))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 52))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 67))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 82))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 97))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 112))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 127))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 142))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 157))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 172))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 187))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 202))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 217))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPInput, 232))


            ' These labels sit every 49 registers, from 47 to 488.
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 47))  'AIN24-1
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 96))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 145))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 194))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 243))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 292))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 341))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 390))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 439))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_1, 488))

            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 47))  'AIN24-2
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 96))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 145))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 194))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 243))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 292))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 341))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 390))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 439))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN24_2, 488))


            ' Same 49-register spacing, from 41 to 384.
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 41))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 90))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 139))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 188))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 237))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 286))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 335))
            addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN8, 384))

            ' These blocks are only scanned when RealTimeData(169) is at least 60.
            If Define_9500N.RealTimeData(169) >= 60 Then '1.6版及以上才有   AIO8-1扩展
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 77))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 126))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 175))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 224))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 273))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 322))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 371))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 420))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 469))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 518))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 567))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 616))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 665))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_1, 675))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 77))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 126))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 175))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 224))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 273))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 322))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 371))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 420))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 469))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 518))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 567))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 616))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 665))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_EXPAIN23_2, 675))
            End If


            ' These blocks are only scanned when RealTimeData(169) is at least 62.
            If Define_9500N.RealTimeData(169) >= 62 Then '1.8版及以上才有MIO14-1扩展
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 41))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 90))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 225))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 41))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 90))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 225))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 105))       'MIO14-1  "温度回差", "温度警告", "温度 保护", "油压回差", "油压警告", "油压保护"
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 120))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 135))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 150))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 165))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_1, 180))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 105))       'MIO14-2
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 120))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 135))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 150))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 165))
                addUnicode(stringFromConfig(Define_9500N.BigConfig_MIO14_2, 180))
            End If

            ' PLC texts are scanned only when WritePLC is set.
            If NorleNix.Common.ComCmd.WritePLC Then
                For i As Integer = 0 To 20 - 1
                    ' 20 records of 30 bytes, title at byte 10 of each; for i = 2 that is bytes 70
                    ' to 89.
                    addUnicode(stringFromConfig_PLC(i * 30 + 10, PLC_Function_Data))       '   定时启动标题
                Next
                For i As Integer = 0 To 40 - 1
                    ' 40 records of 42 bytes; for i = 1 the title is bytes 45–51 and the directory
                    ' text is bytes 53–83.
                    addUnicode(stringFromConfig_PLC(i * 42 + 3, PLC_CustomDis_Data, 7))       '   自定义显示标题
                    addUnicode(stringFromConfig_PLC(i * 42 + 11, PLC_CustomDis_Data, 31))       '   自定义显示目录
                Next
            End If

            ' Nothing missing from the controller, so the pass succeeds without any transfer.
            If Not Flag_WriteNewWord Then Return True            '没有自定义文字 


            ' Sorting puts the code list in ascending order; the font lookup and the code list
            ' written below both use this same order.
            Unicode_New.Sort()

            entitylist = New List(Of FontEntity)
            entitylist = FontUtil.findFontChar(Unicode_New)               'Unicode_New_word

            ' No glyphs were found for the needed codes, so nothing is sent and the call still
            ' reports success.
            If entitylist.Count = 0 Then Return True

            '获取自定义的字库，并生成byte数组
            Fontbytes = FontUtil.generate(entitylist, &H8020000UI)
            '清空 字库 目录
            If Not ReadWriteData(0, 9, &H8020000, 0, Nothing, 0, 10) Then Return False                       '发送 清空指令
            ' Each pause after a command gives the controller time before the next step; the
            ' configure step waits longest.
            Thread.Sleep(50)
            '配置 字库 目录
            If Not ReadWriteData(0, 9, &H8020000, 1, Nothing, 10, 30) Then Return False
            Thread.Sleep(250)

            '字库存储空间准备完毕,写入数据
            If Not ReadWriteData(0, 10, &H8020000, Fontbytes.Length, Fontbytes, 30, 80) Then Return False
            ' The last two numeric arguments rise from 0 to 100 across these steps.
            Thread.Sleep(50)

            ' Command 9 with value 2 follows the data write, after clear (0) and configure (1).
            If Not ReadWriteData(0, 9, &H8020000, 2, Nothing) Then Return False       '字库准备好了
            Thread.Sleep(10)
            '写入 字库的工业语言列表
            Fontbytes = FontUtil.UshortListToBytes(Unicode_New, True)       '把字 Unicode 编码
            ' Writes the custom code count to base+1, the register ReadAllUnicode reads back as
            ' count_Contr_New.
            If Not ReadWriteData(0, 6, Unicode_New_Addr + 1, Unicode_New.Count, Nothing, 80, 90) Then Return False               ' Unicode_New写入数字
            ' The code list goes to base+4, where ReadAllUnicode reads the custom codes.
            If Not ReadWriteData(0, 10, Unicode_New_Addr + 4, Fontbytes.Length, Fontbytes, 90, 100) Then Return False               ' 写入名称 Unicode_New 自定义字体
            ' Sets ReadUnicode after a full write.
            NorleNix.Common.ComCmd.ReadUnicode = True
            Return True
        Catch ex As Exception
            ' Any exception while reading labels, building the font or sending it ends with False.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the controller's built-in and custom code lists into Unicode_Contr_Normal and
    ''' Unicode_Contr_New, which addUnicode needs before WriteFont runs.
    ''' </summary>
    Public Function ReadAllUnicode() As Boolean
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Unicode_New_Addr, 2, Nothing) Then Return False         '读取控制器内 默认字库 和 自定义字库 的数量
        ' The two registers at Unicode_New_Addr hold the built-in count first and the custom count
        ' second, both taken from InData.
        Dim count_Contr_Normal As UInt16 = InData(0)
        Dim count_Contr_New As UInt16 = InData(1)
        Unicode_Contr_Normal.Clear()
        If count_Contr_Normal > 0 Then
            ' A zero count skips the read and leaves the list empty.
            If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Unicode_Normal_Addr, count_Contr_Normal) Then Return False         '读取控制器内 默认的字库的编码。
            ' InData holds the registers just read, so it is copied before the next ReadWriteData
            ' overwrites it.
            Unicode_Contr_Normal.AddRange(InData)
        End If


        ' The custom list is cleared before reading, so a failed read below leaves it empty, not
        ' stale.
        Unicode_Contr_New.Clear()                 '自定义字符

        If count_Contr_New > 0 Then
            If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Unicode_New_Addr + 4, count_Contr_New) Then Return False         '读取控制器内 自定义的字库的编码。
            Unicode_Contr_New.AddRange(InData)
        End If
        Dim Constr_New_string As String = ""
        For Each a As UInt16 In Unicode_Contr_New
            Constr_New_string = Constr_New_string & ChrW(a)
        Next
        ' Returns True only after every needed read succeeded.
        Return True
    End Function

End Module
