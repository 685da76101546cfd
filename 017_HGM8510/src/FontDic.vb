' Holds shared state mapping UShort keys to FontEntity records, plus two flags and two usage
' arrays.
Partial Module FontDic
    Public FontMap As Dictionary(Of UShort, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False
    Private UnicodeUsage() As UShort
    Public FontUsage() As FontEntity
End Module
