''' <summary>
''' One glyph of the font library (FontDic): its Unicode, its cell size and start point, its drawn
''' width and its bitmap bytes.
''' </summary>
Public Class FontEntity
    Public Unicode As UInt16 = 0
    Public width As Byte = 8
    Public heigth As Byte = 17
    Public start_x As Byte = 1
    Public start_y As Byte = 1
    Public velWidth As Byte
    Public FontByte() As Byte
End Class
