' Shared module state: a FontEntity dictionary keyed by 16-bit codes, two flags starting False,
' and unsized arrays.
Option Explicit On
Option Strict Off
Imports System
Imports Microsoft.VisualBasic
Partial Module FontDic
    Public Dic As System.Collections.Generic.Dictionary(Of UShort, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False
    Private UnicodeUsage() As UShort
    Public FontUsage() As FontEntity
End Module
