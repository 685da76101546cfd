''' <summary>
''' Holds shared state: a UInt16-keyed FontEntity dictionary, two false-initialized private flags,
''' and two arrays.
''' </summary>
Module FontDic
    Public Dic As Dictionary(Of UInt16, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False
    Private UnicodeUsage() As UInt16
    Public FontUsage() As FontEntity
End Module
