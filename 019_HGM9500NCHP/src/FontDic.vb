' Declares module-wide font state: a UInt16-keyed FontEntity dictionary, two false-initialized
' flags, and usage arrays.
Imports System.Collections.Generic

Partial Module FontDic
    Public FontDictionary As Dictionary(Of UInt16, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False

    Private UnicodeUsage() As UShort
    Public FontUsage() As FontEntity

End Module
