' Holds shared font state in flags that start False, a dictionary keyed by UInt16, and two arrays.
Option Explicit On
Option Strict On

Partial Module FontDic
    Private DicFlag As Boolean = False
    Public a As Dictionary(Of UInt16, FontEntity)
    ''' <summary>
    ''' Declared without a size, so it is Nothing until an array is assigned.
    ''' </summary>
    Private UnicodeUsage() As UInt16
    Private DicIsRun As Boolean = False
    Public FontUsage() As FontEntity

End Module
