' Turns glyph bitmaps written as rows of 'X' characters into bytes and packs a list of glyphs into
' one binary font image. The image holds a bitmap area, a table of 12-byte glyph descriptors and a
' linked chain of Unicode ranges. findFontChar and sortUnicode check code points against the
' shared FontDic.dic. generate lays out the FontEntity objects it is given and writes each glyph's
' addressDraw and addressDic back into the entity. The remaining helpers merge code lists and turn
' them or byte arrays into bytes or hex text.
Option Strict Off
Option Explicit On

''' <summary>
''' One glyph: its code point, its box size and offsets, velWidth, and one bitmap byte per row in
''' FontByte.
''' </summary>
Friend Class FontEntity
    Public Unicode As UInt16 = 0
    Public width As Byte = 8
    Public heigth As Byte = 17
    Public start_x As Byte = 1
    Public start_y As Byte = 1
    Public velWidth As Byte
    Public FontByte() As Byte
    Public addressDraw As UInt32
    Public addressDic As UInt32
    Public Sub New(ByVal _Unicode As UInt16, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Short, ByVal _startY As Byte, ByVal _velWidth As UInt16, ByVal _FontString() As String)
        Unicode = _Unicode
        width = _width
        heigth = _heigth
        setStartX(_startX)
        start_y = _startY
        velWidth = _velWidth
        FontString(_FontString)
    End Sub
    Public Sub New(ByVal _Unicode As UInt16, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Short, ByVal _startY As Byte, ByVal _velWidth As UInt16, ByVal _FontByte() As Byte)
        Unicode = _Unicode
        width = _width
        heigth = _heigth
        setStartX(_startX)
        start_y = _startY
        velWidth = _velWidth
        FontByte = _FontByte
    End Sub
    Public Sub FontString(ByVal value() As String)
        FontByte = FontUtil.StringArray2ByteArray(value)
    End Sub
    ''' <summary>
    ''' Stores a negative offset as its two's-complement byte, so -1 becomes 256 + (-1) = 255.
    ''' </summary>
    Public Function setStartX(ByVal value As Short) As Short
        If (value < 0) Then
            start_x = 256 + value
        Else
            start_x = value
        End If
    End Function

End Class

Friend Class ChainItem
    Public unicodeStart As UInt16 = 0
    Public unicodeEnd As UInt16 = 0
    Public AddressCurrent As UInt32 = 0
    Public AddressDic As UInt32 = 0
    Public AddressNext As UInt32 = 0
End Class

Friend Module FontUtil
    Public millisecond As UInt64 = 0
    '最多8个字符，超过8个只取前面8个
    Public Function String2Byte(ByVal Str As String) As Byte
        Str = Str & ""
        Dim num As Object
        Dim str2Byte As Byte = 0
        num = IIf(Str.Length > 8, 8, Str.Length)
        Do While num > 0
            num = num - 1
            If Str(num) = "X" Or Str(num) = "x" Then
                str2Byte = str2Byte + 2 ^ (7 - num)
            End If
        Loop
        Return str2Byte
    End Function
    ''' <summary>
    ''' Gives one byte per row string. A Nothing array gives a one-element zero array, not an empty
    ''' one.
    ''' </summary>
    Public Function StringArray2ByteArray(ByRef StrArray() As String) As Byte()
        Dim iByte As Byte
        Dim i As Integer, n As Integer = 0
        If StrArray Is Nothing Then
            Return New Byte(0) {}
        End If
        n = StrArray.Length
        Dim FontByte(n - 1) As Byte
        For i = 0 To n - 1
            Dim StringLine As String = StrArray(i)
            iByte = String2Byte(StringLine)
            FontByte(i) = iByte
        Next
        Return FontByte
    End Function
    ''' <summary>
    ''' Builds a sorted union: each item of array2 that is not in array1 is appended, then the whole
    ''' array is sorted. For {3,1} and {1,5} the result is {1,3,5}. Repeats already inside either
    ''' array are kept.
    ''' </summary>
    Public Function connectUshortArray(ByVal array1() As UInt16, ByVal array2() As UInt16) As UInt16()
        Dim unicodeList As New List(Of UInt16)
        Dim i1 As Integer = LBound(array2)
        Dim j1 As Integer = LBound(array1)
        Dim flag As Boolean = False
        Dim unicodeTemp As UInt16
        While i1 <= UBound(array2)
            unicodeTemp = array2(i1)
            flag = False
            j1 = LBound(array1)
            While j1 <= UBound(array1)
                If unicodeTemp = array1(j1) Then
                    flag = True
                    Exit While
                End If
                j1 += 1
            End While
            If flag = False Then
                unicodeList.Add(unicodeTemp)
            End If
            i1 += 1
        End While

        Dim array2add() As UInt16 = unicodeList.ToArray
        Dim returnArray(array2add.Length + array1.Length - 1) As UInt16

        System.Array.Copy(array1, returnArray, array1.Length)
        System.Array.Copy(array2add, 0, returnArray, array1.Length, array2add.Length)

        System.Array.Sort(returnArray)
        Return returnArray
    End Function
    ''' <summary>
    ''' Returns the dictionary entries for the given codes and removes the missing codes from the
    ''' caller's list. It loops over a copy, so the removals do not break the loop. Remove drops
    ''' only the first occurrence of a repeated missing code.
    ''' </summary>
    Public Function findFontChar(ByRef unicodes As List(Of UInt16)) As List(Of FontEntity)
        Dim fontList As New List(Of FontEntity)
        Dim arrayUnicode() As UInt16 = unicodes.ToArray()
        For Each unicode As UInt16 In arrayUnicode
            If FontDic.dic.ContainsKey(unicode) Then
                fontList.Add(FontDic.dic(unicode))
            Else
                unicodes.Remove(unicode)
            End If
        Next
        Return fontList
    End Function
    ''' <summary>
    ''' Layout from baseAddress: a 12-byte header holding the first range, then all bitmaps, zero
    ''' padding to a 4-byte boundary, the glyph descriptors and the remaining range records. Ranges
    ''' merge only when the list is in ascending code order. An empty or Nothing list gives a single
    ''' zero byte.
    ''' </summary>
    Public Function generate(ByVal fontsList As List(Of FontEntity), Optional ByVal baseAddress As UInt32 = 0) As Byte()
        Dim addresCurrent As UInt32 = 0
        Dim i As UInt32
        Dim iLength As UInt32
        Dim availaibeAddress As UInt32
        Dim byteList As List(Of Byte)
        Dim byteListTemp As List(Of Byte)
        Dim listChainItem As List(Of ChainItem)
        Dim bytes() As Byte
        Dim addressDrapTemp As Integer = 0
        Dim arrayTempItem As ChainItem
        Dim font As FontEntity
        ' Records the current tick count in the module field.
        millisecond = Now.Ticks
        availaibeAddress = 0
        addresCurrent = 0
        If fontsList Is Nothing OrElse fontsList.Count = 0 Then
            Return New Byte(0) {}
        End If
        byteListTemp = New List(Of Byte)
        byteList = New List(Of Byte)
        listChainItem = New List(Of ChainItem)
        ' Bitmaps start right after the 12-byte header, which is built last and put in front.
        availaibeAddress = baseAddress + 12
        For Each font In fontsList
            bytes = font.FontByte
            byteList.AddRange(bytes)
            font.addressDraw = availaibeAddress
            availaibeAddress = availaibeAddress + bytes.Length
        Next
        addressDrapTemp = 0
        ' Pads the absolute address up to a multiple of 4. With base 0 and three 17-byte bitmaps:
        ' 12 + 51 = 63, which rounds up to 64, so one zero byte is added.
        addressDrapTemp = Math.Ceiling(availaibeAddress / 4)
        addressDrapTemp = addressDrapTemp * 4
        addressDrapTemp = addressDrapTemp - availaibeAddress
        If addressDrapTemp > 0 Then
            byteList.AddRange(New Byte(addressDrapTemp - 1) {})
            availaibeAddress = availaibeAddress + addressDrapTemp
        End If
        ' Each descriptor is width, height, start_x, start_y, velWidth, three zero bytes, and
        ' addressDraw as 4 bytes in BitConverter order. Descriptors sit in list order, 12 bytes
        ' apart, so a code inside a range is found at AddressDic + 12 * (code - unicodeStart).
        For Each font In fontsList
            byteList.Add(font.width)
            byteList.Add(font.heigth)
            byteList.Add(font.start_x)
            byteList.Add(font.start_y)
            byteList.Add(font.velWidth)
            byteList.Add(0)
            byteList.Add(0)
            byteList.Add(0)
            bytes = BitConverter.GetBytes(font.addressDraw)
            byteList.AddRange(bytes)
            font.addressDic = availaibeAddress
            availaibeAddress = availaibeAddress + 12
        Next
        ' Range records after the first begin here; the header's next field points to this
        ' address.
        addresCurrent = availaibeAddress
        i = 0
        iLength = fontsList.Count
        arrayTempItem = New ChainItem()
        While i < iLength
            font = fontsList.Item(i)
            If i = 0 Then
                arrayTempItem.unicodeStart = font.Unicode
                arrayTempItem.unicodeEnd = font.Unicode
                arrayTempItem.AddressDic = font.addressDic
                arrayTempItem.AddressNext = availaibeAddress
            Else
                ' A code one above the current run's end extends the run. For codes 41, 42, 43 and
                ' 61 (hex) this gives [41..43] and [61..61].
                If font.Unicode = arrayTempItem.unicodeEnd + 1 Then
                    arrayTempItem.unicodeEnd = font.Unicode
                Else
                    listChainItem.Add(arrayTempItem)
                    arrayTempItem = New ChainItem()
                    ' Each new record after the first points to the slot right after its own,
                    ' which is where the next record will be written.
                    availaibeAddress = availaibeAddress + 12
                    arrayTempItem.AddressNext = availaibeAddress
                    arrayTempItem.unicodeStart = font.Unicode
                    arrayTempItem.unicodeEnd = font.Unicode
                    arrayTempItem.AddressDic = font.addressDic
                End If
            End If
            If i = iLength - 1 Then
                ' The last record ends the chain with a next address of 0.
                arrayTempItem.AddressNext = 0
                listChainItem.Add(arrayTempItem)
            End If
            i = i + 1
        End While
        ' Record 0 is skipped here because it goes into the header below.
        i = 1
        While i < listChainItem.Count
            arrayTempItem = listChainItem(i)
            bytes = BitConverter.GetBytes(arrayTempItem.unicodeStart)
            byteList.AddRange(bytes)
            bytes = BitConverter.GetBytes(arrayTempItem.unicodeEnd)
            byteList.AddRange(bytes)
            bytes = BitConverter.GetBytes(arrayTempItem.AddressDic)
            byteList.AddRange(bytes)
            bytes = BitConverter.GetBytes(arrayTempItem.AddressNext)
            byteList.AddRange(bytes)
            i = i + 1
        End While
        arrayTempItem = listChainItem(0)
        bytes = BitConverter.GetBytes(arrayTempItem.unicodeStart)
        byteListTemp.AddRange(bytes)
        bytes = BitConverter.GetBytes(arrayTempItem.unicodeEnd)
        byteListTemp.AddRange(bytes)
        bytes = BitConverter.GetBytes(arrayTempItem.AddressDic)
        byteListTemp.AddRange(bytes)
        ' With a single range there is no next record, so the header's next field is 0.
        If listChainItem.Count <= 1 Then
            bytes = BitConverter.GetBytes(CUInt(&H0))
        Else
            bytes = BitConverter.GetBytes(addresCurrent)
        End If

        byteListTemp.AddRange(bytes)
        byteListTemp.AddRange(byteList)
        bytes = byteListTemp.ToArray()
        Return bytes
    End Function

    ''' <summary>
    ''' Appends without removing repeats. sortUnicode can remove them afterwards.
    ''' </summary>
    Public Sub connectUshortArray(ByRef array1 As List(Of UInt16), ByRef array2 As List(Of UInt16))
        array1.AddRange(array2)
    End Sub
    ''' <summary>
    ''' Leaves the list sorted, with no repeats, and holding only codes present in FontDic.dic.
    ''' After sorting, repeats are adjacent, so each IndexOf search from k + 1 finds the next copy
    ''' until none remain.
    ''' </summary>
    Public Sub sortUnicode(ByRef list As List(Of UInt16))
        list.Sort()
        Dim i As Integer = 0
        Dim j As Integer = 0
        While i < list.Count
            If i > list.Count - 1 Then
                Exit Sub
            End If
            Dim CurrentUInt16 As UInt16 = list(i)
            Dim k As Integer = i
            While k < list.Count
                j = list.IndexOf(CurrentUInt16, k + 1)
                If j = -1 Then
                    Exit While
                End If
                list.RemoveAt(j)
            End While
            ' The dictionary is initialised before every lookup.
            FontDic.initDic()
            Dim iFind As Boolean = FontDic.dic.ContainsKey(CurrentUInt16)
            If Not iFind Then
                list.RemoveAt(i)
                ' Steps back so that the element moved into slot i is checked next.
                i = i - 1
            End If
            i = i + 1
        End While

    End Sub

    ''' <summary>
    ''' With flag True, the two bytes from BitConverter are swapped, so on a little-endian machine
    ''' &amp;H4E2D comes out as 4E 2D. With flag False, BitConverter's order is kept. A Nothing list
    ''' gives an empty array.
    ''' </summary>
    Public Function UshortListToBytes(ByRef list As List(Of UInt16), Optional ByVal flag As Boolean = True) As Byte()
        Dim byteList As New List(Of Byte)
        If list Is Nothing Then
            Return byteList.ToArray
        End If
        Dim bytes() As Byte
        For Each item As UInt16 In list
            bytes = BitConverter.GetBytes(item)
            If flag = True Then
                byteList.Add(bytes(1))
                byteList.Add(bytes(0))
            Else
                byteList.AddRange(bytes)
            End If
        Next
        Return byteList.ToArray()
    End Function
    Public Function byts2HexString(ByRef bytes() As Byte) As String
        Dim sb As New System.Text.StringBuilder
        Dim b As Byte
        If bytes Is Nothing Then
            Return ""
        End If
        For Each b In bytes
            ' Adding &H10000 forces a five-digit hex string, and Mid takes its last two digits, so
            ' 10 becomes "1000A" and then "0A". The output is always two uppercase digits per
            ' byte.
            sb.Append(Mid(Hex(b + &H10000), 4, 2))
        Next
        Return sb.ToString
    End Function
End Module
