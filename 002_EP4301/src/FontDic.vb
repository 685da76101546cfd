' Module-wide font state: a map from UShort keys to FontEntity values, plus usage arrays and two
' flags that start False.
Imports System.Math
Imports NorleNix.Resource

Partial Module FontDic

    Public FontMap As Dictionary(Of UShort, FontEntity)
    Private UnicodeUsage() As UShort
    Public FontUsage() As FontEntity
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False

End Module
