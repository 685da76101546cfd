''' <summary>One character of the controller's font as FontDic keeps it: its code and bitmap.</summary>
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
End Class
