''' <summary>One glyph of the font library (FontDic): its code, cell size, start point, drawn width,
''' bitmap bytes, and where generate puts its bitmap and its descriptor.</summary>
Public Class FontEntity
    Public Unicode As UInt16
    Public width As Byte = 8
    Public heigth As Byte = 17
    Public start_x As Byte = 1
    Public start_y As Byte = 1
    Public velWidth As Byte
    Public FontByte() As Byte
    Public addressDraw As UInt32
    Public addressDic As UInt32
End Class

''' <summary>
''' Builds the custom font area that Mod_WriteFont writes to the display module: the glyphs
''' FontDic holds for the codes a text needs, laid out as the module reads them.
''' </summary>
Module FontUtil
    Private Class ChainItem
        Public unicodeStart As UInt16
        Public unicodeEnd As UInt16
        Public AddressDic As UInt32
        Public AddressNext As UInt32
    End Class

    ''' <summary>
    ''' The glyphs of the codes, in their order; codes FontDic has no glyph for are taken out of
    ''' unicodes, so the list and the codes stay in step.
    ''' </summary>
    Public Function findFontChar(ByRef unicodes As List(Of UInt16)) As List(Of FontEntity)
        Dim fontList As New List(Of FontEntity)
        For Each code As UInt16 In unicodes.ToArray()
            If FontDic.FontMap IsNot Nothing AndAlso FontDic.FontMap.ContainsKey(code) Then
                fontList.Add(FontDic.FontMap(code))
            Else
                unicodes.Remove(code)
            End If
        Next
        Return fontList
    End Function

    ''' <summary>
    ''' The table at baseAddress: a 12-byte header with the first code range, every glyph bitmap,
    ''' zero padding to 4 bytes, a 12-byte descriptor per glyph (width, height, start x, start y,
    ''' width used, 3 zero bytes, bitmap address), then the other 12-byte range records (first code,
    ''' last code, descriptor address, next record's address, 0 for the last). Consecutive codes
    ''' share a range, so fontsList must be in ascending order.
    ''' </summary>
    Public Function generate(ByVal fontsList As List(Of FontEntity), Optional ByVal baseAddress As UInt32 = 0) As Byte()
        If fontsList Is Nothing OrElse fontsList.Count = 0 Then Return New Byte(0) {}
        Dim body As New List(Of Byte)
        Dim address As UInt32 = baseAddress + 12UI
        For Each font In fontsList
            body.AddRange(font.FontByte)
            font.addressDraw = address
            address += CUInt(font.FontByte.Length)
        Next
        Dim pad As UInt32 = (4UI - address Mod 4UI) Mod 4UI
        body.AddRange(New Byte(CInt(pad) - 1) {})
        address += pad
        For Each font In fontsList
            body.AddRange({font.width, font.heigth, font.start_x, font.start_y, font.velWidth, CByte(0), CByte(0), CByte(0)})
            body.AddRange(BitConverter.GetBytes(font.addressDraw))
            font.addressDic = address
            address += 12UI
        Next
        Dim ranges As New List(Of ChainItem)
        For Each font In fontsList
            If ranges.Count > 0 AndAlso font.Unicode = ranges(ranges.Count - 1).unicodeEnd + 1 Then
                ranges(ranges.Count - 1).unicodeEnd = font.Unicode
            Else
                If ranges.Count > 1 Then address += 12UI
                If ranges.Count > 0 Then ranges(ranges.Count - 1).AddressNext = address
                ranges.Add(New ChainItem With {.unicodeStart = font.Unicode, .unicodeEnd = font.Unicode, .AddressDic = font.addressDic})
            End If
        Next
        For i As Integer = 1 To ranges.Count - 1
            body.AddRange(RangeBytes(ranges(i)))
        Next
        Return RangeBytes(ranges(0)).Concat(body).ToArray()
    End Function

    Private Function RangeBytes(ByVal r As ChainItem) As Byte()
        Return BitConverter.GetBytes(r.unicodeStart).Concat(BitConverter.GetBytes(r.unicodeEnd)).Concat(BitConverter.GetBytes(r.AddressDic)).Concat(BitConverter.GetBytes(r.AddressNext)).ToArray()
    End Function

    ''' <summary>The codes two bytes each, high byte first when flag is True.</summary>
    Public Function UshortListToBytes(ByRef list As List(Of UInt16), Optional ByVal flag As Boolean = True) As Byte()
        Dim bytes As New List(Of Byte)
        If list Is Nothing Then Return bytes.ToArray()
        For Each item As UInt16 In list
            If flag Then
                bytes.Add(CByte(item >> 8))
                bytes.Add(CByte(item And &HFF))
            Else
                bytes.AddRange(BitConverter.GetBytes(item))
            End If
        Next
        Return bytes.ToArray()
    End Function
End Module
