Imports System.Runtime.CompilerServices
Imports System.Text

''' <summary>
''' Texts kept in register blocks (sensor, input and maintenance names): two UTF-8 bytes a
''' register, low byte first, ended by a zero byte.
''' </summary>
Module Mod_ConfigString

    ''' <summary>The text in Length registers from Start, read from ModValue or IndataValue.</summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        Dim bytes As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim v As UInt16 = IIf(fromModValue, Config.ConfigList(Start + i).ModValue, Config.ConfigList(Start + i).IndataValue)
            If (v And 255) = 0 Then Exit For
            bytes.Add(v And 255)
            If (v >> 8) = 0 Then Exit For
            bytes.Add(v >> 8)
        Next
        Return Encoding.UTF8.GetString(bytes.ToArray).Trim
    End Function

    ''' <summary>
    ''' Stores str in Length registers from Start. Whole characters are kept while one byte of the
    ''' Length * 2 stays free for the end mark; the rest is zero. Nothing leaves the registers as
    ''' they are.
    ''' </summary>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
        If str Is Nothing Then Exit Sub
        Dim bytes As New List(Of Byte)
        For Each ch As Char In str.Trim
            Dim b() As Byte = Encoding.UTF8.GetBytes(ch)
            If b.Length + bytes.Count >= Length * 2 Then Exit For
            bytes.AddRange(b)
        Next
        While bytes.Count < Length * 2
            bytes.Add(0)
        End While
        For i As Integer = 0 To Length - 1
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(bytes.ToArray, i * 2)
        Next
    End Sub

    ''' <summary>Element i of an array, for code that reads the live-data arrays as RealTimeData.Item(i).</summary>
    <Extension()>
    Public Function Item(Of T)(ByVal a() As T, ByVal i As Integer) As T
        Return a(i)
    End Function

End Module
