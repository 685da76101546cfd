' Shared helpers that turn raw 16- and 32-bit register words into display strings, convert between
' signed and unsigned views of those words, test and set bits, and fit text to a byte budget where
' characters below U+0100 count as one byte and all others as two. The value formatters treat
' 0x7FFF and 0x7FFE as markers and show them as "++++" and "####". The 65535 variant uses 0xFFFF
' and 0xFFFE for those markers instead. The temperature, pressure and level formatters build on
' GetMonitorValue, so those markers pass through into every unit they print. GetStrByByteNum and
' ChkTxtMaxByte measure text with GetStrByteNums. The remaining helpers work on Windows Forms
' combo boxes and text controls.
Imports System.Math

''' <summary>
''' 公共功能类
''' </summary>
Public Class SharedFun
#Region "处理国产模块要乘10的模拟量"
    'monitorValue:原始电压值 Point:小数点位数，-1则不要求小数点
    Public Shared Function GetMonitorValue(ByVal monitorValue As UShort, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' 0x7FFF and 0x7FFE are markers shown as "++++" and "####"; with OnlyValue set they are
        ' formatted as ordinary numbers instead, e.g. 0x7FFF with Point 1 gives "3276.7".
        If monitorValue = &H7FFF And OnlyValue = False Then Return "++++"
        If monitorValue = &H7FFE And OnlyValue = False Then Return "####"

        ' The word is read as signed two's complement before scaling: 0xFF9C (65436) becomes -100,
        ' so Point 1 gives "-10.0" and Point 2 gives "-1.00".
        If Point = 1 Then
            Return Format(Cint16(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(Cint16(monitorValue) / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(Cint16(monitorValue) / 1000, "0.000")
        ElseIf Point = 4 Then
            Return Format(Cint16(monitorValue) / 10000, "0.0000")
        Else
            ' Any Point other than 1 to 4, including the default -1, gives the signed whole value,
            ' e.g. 0xFFFF gives "-1".
            Return CInt(Cint16(monitorValue))
        End If
    End Function

    'monitorValue:原始电压值 Point:小数点位数，-1则不要求小数点
    Public Shared Function GetMonitorValueU(ByVal monitorValue As UShort, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' Same markers as GetMonitorValue, but the word is scaled as unsigned and only Point 1 to
        ' 3 are handled: 0xFF9C with Point 1 gives "6543.6" rather than "-10.0".
        If monitorValue = &H7FFF And OnlyValue = False Then Return "++++"
        If monitorValue = &H7FFE And OnlyValue = False Then Return "####"

        If Point = 1 Then
            Return Format(monitorValue / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(monitorValue / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(monitorValue / 1000, "0.000")
        Else
            Return monitorValue
        End If
    End Function


    'monitorValue:原始电压值 Point:小数点位数，-1则不要求小数点
    Public Shared Function GetMonitorValue65535(ByVal monitorValue As UShort, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' For registers that use the full unsigned range the markers move to the top two values,
        ' so 0x7FFF here is an ordinary 32767.
        If monitorValue = &HFFFF And OnlyValue = False Then Return "++++"
        If monitorValue = &HFFFE And OnlyValue = False Then Return "####"

        If Point = 1 Then
            Return Format(monitorValue / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(monitorValue / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(monitorValue / 1000, "0.000")
        Else
            Return monitorValue
        End If
    End Function

    'monitorValue:原始电压值 Point:小数点位数，-1则不要求小数点
    Public Shared Function GetCANValue(ByVal monitorValue As String, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' Takes a value already rendered as text; marker strings pass through unchanged and
        ' anything else must parse as a number, e.g. "1234" with Point 2 gives "12.34".
        If monitorValue = "++++" Or monitorValue = "####" Then Return monitorValue

        If Point = 1 Then
            Return Format(CDbl(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(CDbl(monitorValue) / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(CDbl(monitorValue) / 1000, "0.000")
        Else
            ' Without a Point of 1 to 3 the input text is returned as it came, not reformatted.
            Return monitorValue
        End If
    End Function

    ''' <summary>
    ''' Flag 1 returns Celsius only. Otherwise the raw word is signed whole degrees Celsius and
    ''' Fahrenheit is 32 + C × 1.8 with no decimals: 25 gives "25°C , 77°F", 0xFFF6 (-10) gives
    ''' "-10°C , 14°F".
    ''' </summary>
    Public Shared Function GetTempValue(ByVal TempValue As UShort, Optional ByVal Flag As Byte = 0) As String
        If Flag = 1 Then Return GetMonitorValue(TempValue) + " °C"

        If GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
            Return GetMonitorValue(TempValue) & "°C , " & GetMonitorValue(TempValue) & "°F"
        End If
        Return GetMonitorValue(TempValue) & "°C , " & Format(32 + Cint16(TempValue) * 1.8, "###") & "°F"
    End Function

    ''' <summary>
    ''' kPa comes from GetMonitorValue with Point applied, and bar (kPa / 100) and psi (kPa × 0.145)
    ''' are computed from that formatted text, so the scaling carries into both: 200 gives "200kPa ,
    ''' 2.00 bar , 29.00 psi", and with ShortFlag "2.0 bar , 29.0 psi".
    ''' </summary>
    Public Shared Function GetPressValue(ByVal PressValue As UShort, Optional ByVal Flag As Byte = 0, Optional ByVal ShortFlag As Boolean = False, Optional ByVal Point As Integer = -1) As String
        If Flag = 1 Then Return GetMonitorValue(PressValue, Point) & " kPa"

        ' A marker cannot be converted, so it is repeated in place of every unit.
        If GetMonitorValue(PressValue, Point) = "++++" Or GetMonitorValue(PressValue, Point) = "####" Then
            Return GetMonitorValue(PressValue, Point) & "kPa , " _
                & GetMonitorValue(PressValue, Point) & " bar , " _
                 & GetMonitorValue(PressValue, Point) & " psi"
        End If
        If ShortFlag Then
            Return GetMonitorValue(PressValue, Point) & "kPa , " & Format(CDbl(GetMonitorValue(PressValue, Point)) / 100, "0.0") & " bar , " & Format(CDbl(GetMonitorValue(PressValue, Point)) * 0.145, "0.0") & " psi"
        Else
            Return GetMonitorValue(PressValue, Point) & "kPa , " & Format(CDbl(GetMonitorValue(PressValue, Point)) / 100, "0.00") & " bar , " & Format(CDbl(GetMonitorValue(PressValue, Point)) * 0.145, "0.00") & " psi"
        End If
    End Function

    ''' <summary>
    ''' Same output as GetPressValue but built on GetMonitorValueU, so words at or above 0x8000 read
    ''' as large positive pressures rather than negative ones, and Point 4 is not scaled.
    ''' </summary>
    Public Shared Function GetPressValueU(ByVal PressValue As UShort, Optional ByVal Flag As Byte = 0, Optional ByVal ShortFlag As Boolean = False, Optional ByVal Point As Integer = -1) As String
        If Flag = 1 Then Return GetMonitorValueU(PressValue, Point) & " kPa"

        If GetMonitorValueU(PressValue, Point) = "++++" Or GetMonitorValueU(PressValue, Point) = "####" Then
            Return GetMonitorValueU(PressValue, Point) & "kPa , " _
                & GetMonitorValueU(PressValue, Point) & " bar , " _
                 & GetMonitorValueU(PressValue, Point) & " psi"
        End If
        If ShortFlag Then
            Return GetMonitorValueU(PressValue, Point) & "kPa , " & Format(CDbl(GetMonitorValueU(PressValue, Point)) / 100, "0.0") & " bar , " & Format(CDbl(GetMonitorValueU(PressValue, Point)) * 0.145, "0.0") & " psi"
        Else
            Return GetMonitorValueU(PressValue, Point) & "kPa , " & Format(CDbl(GetMonitorValueU(PressValue, Point)) / 100, "0.00") & " bar , " & Format(CDbl(GetMonitorValueU(PressValue, Point)) * 0.145, "0.00") & " psi"
        End If
    End Function

    '20200110 add
    Public Shared Function GetLevelValue(ByVal LevelValue As UShort) As String
        ' Signed whole percentage from the raw word; markers show as "++++ %" or "#### %".
        Return GetMonitorValue(LevelValue) & " %"
    End Function

#End Region

    ''' <summary>
    ''' Reinterprets the unsigned word as two's complement: 0x8000 gives -32768, 0xFFFF gives -1,
    ''' values below 0x8000 are unchanged.
    ''' </summary>
    Public Shared Function Cint16(ByVal Data As UShort) As Short
        If Data >= &H8000 Then
            Return Data - 65536
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint16: -1 gives 65535, -32768 gives 32768.
    ''' </summary>
    Public Shared Function Cuint16(ByVal Data As Short) As UShort
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' 32-bit counterpart of Cint16; the constant carries the L suffix so it is the Long 2147483648
    ''' and not a negative Integer. 4294967295 gives -1.
    ''' </summary>
    Public Shared Function Cint32(ByVal Data As UInteger) As Integer
        If Data >= &H80000000L Then
            Return Data - 4294967296
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint32 through Double arithmetic: -1 gives 4294967295.
    ''' </summary>
    Public Shared Function CUint32(ByVal Data As Integer) As UInteger
        If Data < 0 Then
            Return 4294967296.0 + Data
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' Joins two words into a signed 32-bit value, high word first, so a high word of 0x8000 or
    ''' more gives a negative result. 0x7FFF/0xFFFF and 0x7FFF/0xFFFE are markers unless OnlyValue
    ''' is set. Example: H16 1, L16 2 gives 65538, and with Point 1 "6553.8".
    ''' </summary>
    Public Shared Function CU16toInt32(ByVal H16 As UShort, ByVal L16 As UShort, Optional ByVal OnlyValue As Boolean = False, Optional ByVal Point As Integer = -1) As String
        Dim str As String = ""

        If ((CInt(H16) << 16) + L16) = &H7FFFFFFF And OnlyValue = False Then Return "++++"
        If ((CInt(H16) << 16) + L16) = &H7FFFFFFE And OnlyValue = False Then Return "####"
        ' The sum is held as text and turned back into a number by the divisions below; without a
        ' Point of 1 to 3 that text is returned.
        str = (CInt(H16) << 16) + L16
        If Point = 1 Then
            Return Format(str / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(str / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(str / 1000, "0.000")
        End If
        Return str
    End Function

    ''' <summary>
    ''' Expects an even-length string of hex digit pairs with no separators: "0A1B" gives {&amp;H0A,
    ''' &amp;H1B}; a pair that is not hex makes Convert.ToByte throw.
    ''' </summary>
    Public Shared Function HexStringToByteArray(ByVal hex As String) As Byte()
        Dim NumberChars As Integer = hex.Length / 2

        Dim bytes As Byte() = New Byte(NumberChars - 1) {}

        For i As Integer = 0 To NumberChars - 1
            bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
        Next

        Return bytes
    End Function

    ''' <summary>
    ''' Unsigned join of two words, high word first: 0x0001 and 0x0002 give 65538.
    ''' </summary>
    Public Shared Function CU16toUInt32(ByVal H16 As UShort, ByVal L16 As UShort) As UInteger
        Return (CUInt(H16) << 16) + L16
    End Function

    ''' <summary>
    ''' Joins two bytes passed as UShort, high first, with an 8-bit shift: 0x12 and 0x34 give
    ''' 0x1234, returned as a UInteger.
    ''' </summary>
    Public Shared Function CU8toUInt16(ByVal H8 As UShort, ByVal L8 As UShort) As UInteger
        Return (CUInt(H8) << 8) + L8
    End Function
    ''' <summary>
    ''' 获取多语言字符
    ''' </summary>
    Public Shared Function GetLanString(ByVal Index As UShort, ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String()) As String
        ' Picks the array that matches Common.Language, with the English array for any other
        ' setting; an index past the end of the chosen array, or a missing array, is caught and
        ' shown as "---".
        Try
            If Common.Language = Common._Language.简体中文 Then
                Return Str_C(Index)
            ElseIf Common.Language = Common._Language.繁体中文 Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        Catch ex As Exception
            Return "---"
        End Try
    End Function

    ''' <summary>
    ''' Tests bit d1 of the byte; only the low three bits of d1 count, so d1 = 9 tests bit 1.
    ''' </summary>
    Public Shared Function BitByteN(ByVal D As Byte, ByVal d1 As UInt16) As Boolean
        Dim resD As Byte = D >> (d1 And 7)
        Return IIf(resD And &H1, True, False)
    End Function
    ''' <summary>
    ''' Same test for a 16-bit word, with d1 taken modulo 16.
    ''' </summary>
    Public Shared Function BitUshortN(ByVal D As UShort, ByVal d1 As UInt16) As Boolean
        Dim resD As UInt16 = D >> (d1 And 15)
        Return IIf(resD And 1, True, False)
    End Function

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits preceded by a space, so {&amp;H0A, &amp;HFF}
    ''' gives " 0A FF"; null or empty input gives an empty string.
    ''' </summary>
    Public Shared Function ByteArray2HexString(ByVal data As Byte()) As String
        Dim strData As String = ""
        Dim strTmp As String = ""
        If Not data Is Nothing AndAlso data.Length > 0 Then
            For Each b As Byte In data
                strTmp = Hex(b)
                If strTmp.Length = 1 Then
                    strTmp = "0" + strTmp
                End If
                strData = strData & " " & strTmp
            Next
        End If
        Return strData
    End Function


    ''' <summary>
    ''' Chooses how GetDoubleNum treats digits past the requested precision: 进位 raises the last kept
    ''' digit when any positive remainder is left, 截取 drops the remainder.
    ''' </summary>
    Public Enum Add_Cut As Integer
        进位 = 0
        截取 = 1
        ' The same as 进位, under the name 017's analog-output screen uses.
        Add = 0
    End Enum

    ''' <summary>
    ''' 用于找出ushort传送过来的实际负数
    ''' </summary>
    Public Shared Function GetDoubleNum(ByVal SourceNum As Double, Optional ByVal point As Byte = 1, Optional ByVal Flag As Add_Cut = Add_Cut.进位) As String
        ' The value is scaled one digit past the precision, rounded to a Long, then
        ' integer-divided by 10 to drop that digit, which truncates toward zero. With point 1,
        ' 2.34 gives temp 2.3; 进位 sees 0.04 left and returns "2.4", and 截取 returns "2.3". For
        ' -2.34 temp is -2.3 and the remainder is negative, so both modes give "-2.3". A point
        ' above 2 returns SourceNum unformatted.
        Dim temp As Double
        ' point 0 returns an unformatted whole number: 2.1 gives "3" with 进位 and "2" with 截取.
        If point = 0 Then
            temp = CLng(SourceNum * 10) \ 10
            If Flag = Add_Cut.进位 Then
                If SourceNum - temp > 0 Then
                    Return temp + 1
                Else
                    Return temp
                End If
            Else
                Return temp
            End If
        ElseIf point = 1 Then
            temp = (CLng(SourceNum * 100) \ 10) / 10
            If Flag = Add_Cut.进位 Then
                If SourceNum - temp > 0 Then
                    Return Format(temp + 0.1, "0.0")
                Else
                    Return Format(temp, "0.0")
                End If
            Else
                Return Format(temp, "0.0")
            End If
        ElseIf point = 2 Then
            temp = (CLng(SourceNum * 1000) \ 10) / 100
            If Flag = Add_Cut.进位 Then
                If SourceNum - temp > 0 Then
                    Return Format(temp + 0.01, "0.00")
                Else
                    Return Format(temp, "0.00")
                End If
            Else
                Return Format(temp, "0.00")
            End If
        End If
        Return SourceNum
    End Function

    ''' <summary>
    ''' Sets bit b of a when Checked is True and clears it otherwise, with b taken modulo 16. For
    ''' example, a 0x0001 with b 3 and Checked gives 0x0009, and a 0x0009 with b 0 and not Checked
    ''' gives 0x0008.
    ''' </summary>
    Public Shared Function BitSet(ByVal Checked As Boolean, ByVal a As UShort, ByVal b As UShort) As UShort
        Return IIf(Checked, (a Or (1 << (b And &HF))), (a And (Not (1 << (b And &HF)))))
    End Function

    ''' <summary>
    ''' 获取按系统字节数分割的字符串，用于显示不同语言占用不同字节数的情况
    ''' </summary>
    ''' <param name="tempStr">原始字符串</param>
    ''' <param name="byteNum">所要求的最大字节数</param>
    ''' <param name="AddSpace">不够字节数的后面添加空格，比如中文显示是预留2个字节，英文显示只有一个字节，后面加一个空格即可与中文在一个水平线上显示</param>
    Public Shared Function GetStrByByteNum(ByVal tempStr As String, ByVal byteNum As Integer, Optional ByVal AddSpace As Boolean = False) As String
        Dim strLen As Integer = Len(tempStr)
        Dim curLen As Integer = 0 '已经计算出来(该段字符串的)总字节数
        Dim re As String = ""
        ' Characters are taken while the running count stays within byteNum. A two-byte character
        ' that would overshoot is dropped, and curLen is recounted from what was kept. Example
        ' with byteNum 3: "ab中文" gives "ab", because 中 would bring the count to 4. With AddSpace
        ' set that becomes "ab ". With byteNum 4 the same text gives "ab中".
        For index As Integer = 0 To strLen - 1
            If AscW(tempStr.Substring(index, 1)) < 256 Then '小于0X100的(转换成Unicode的16进制)为英文字符(英文只占1个字节)
                curLen = curLen + 1
            Else
                curLen = curLen + 2 '中文占两个字节
            End If
            If (curLen < byteNum) Then
                re = re & tempStr.Substring(index, 1)
            ElseIf curLen = byteNum Then
                re = re & tempStr.Substring(index, 1)
                Exit For
            Else
                curLen = GetStrByteNums(re)
                Exit For
            End If
        Next
        ' One space is added per missing byte, so with AddSpace the result measures byteNum bytes
        ' by GetStrByteNums.
        If AddSpace Then
            If curLen < byteNum Then
                For index As Integer = curLen + 1 To byteNum
                    re = re & " "
                Next
            End If
        End If
        Return re
    End Function

    ''' <summary>
    ''' Same byte rule as GetStrByByteNum: "ab中" counts as 4.
    ''' </summary>
    Public Shared Function GetStrByteNums(ByVal tempStr As String) As Integer
        Dim strLen As Integer = Len(tempStr)
        Dim curLen As Integer = 0 '已经计算出来(该段字符串的)总字节数
        For index As Integer = 0 To strLen - 1
            If AscW(tempStr.Substring(index, 1)) < 256 Then '小于0X100的(转换成Unicode的16进制)为英文字符(英文只占1个字节)
                curLen = curLen + 1
            Else
                curLen = curLen + 2 '中文占两个字节
            End If
        Next
        Return curLen
    End Function

    ''' <summary>
    ''' 设置下拉列表的宽度
    ''' </summary>
    Public Shared Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Starts from the current DropDownWidth, so the list can only widen. Each non-null item is
        ' measured in the combo's font, plus the system scroll bar width when Items.Count exceeds
        ' MaxDropDownItems.
        Dim maxWidth As Short = CShort(Com.DropDownWidth)
        Dim temp As Short = 0
        Dim font As System.Drawing.Font = Com.Font
        Dim g As System.Drawing.Graphics = Com.CreateGraphics()
        Dim vertScrollBarWidth As Integer
        vertScrollBarWidth = IIf((Com.Items.Count > Com.MaxDropDownItems), System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)
        Try
            ' If measuring fails part way, the catch still applies the widest width found so far,
            ' and the Graphics object is released in Finally either way.
            For Each item As String In Com.Items
                If Not item Is Nothing Then
                    temp = CShort(g.MeasureString((item.ToString().Trim()), font).Width + vertScrollBarWidth)
                    If maxWidth < temp Then
                        maxWidth = temp
                    End If
                End If
            Next
            Com.DropDownWidth = maxWidth
        Catch ex As Exception
            Com.DropDownWidth = maxWidth
        Finally
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' sender is used late-bound and must expose Text and SelectionStart, as a TextBox does. When
    ''' the text is over MaxByte, prefixes of MaxByte / 2 up to MaxByte characters are measured.
    ''' Shorter prefixes cannot reach MaxByte, since a character counts at most two bytes. The first
    ''' prefix that hits MaxByte exactly is kept; if one overshoots instead, the prefix before it is
    ''' kept. The caret then moves to the end. With MaxByte 20, fifteen Chinese characters (30
    ''' bytes) are cut to ten.
    ''' </summary>
    Public Shared Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20) '系统最大支持的位数
        If GetStrByteNums(sender.Text) > MaxByte Then
            For index As Integer = CInt(Int(MaxByte / 2)) To MaxByte
                Dim hz As Integer = GetStrByteNums(Left(sender.Text, index))
                If hz = MaxByte Then
                    sender.Text = Left(sender.Text, index)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf hz > MaxByte Then
                    sender.Text = Left(sender.Text, index - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Returns True for any arguments.
    ''' </summary>
    Public Shared Function PDVer_Date(ByVal cConName As String, ByVal cVer As UShort, ByVal cYear As UShort, ByVal cMonth As UShort, ByVal cDay As UShort) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' An index past the end of the list falls back to the first item.
    ''' </summary>
    Public Shared Sub SetComboboxIndex(ByRef com As ComboBox, ByVal index As UShort)
        If index >= com.Items.Count Then
            com.SelectedIndex = 0
        Else
            com.SelectedIndex = index
        End If
    End Sub


End Class
