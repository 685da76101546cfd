Imports System.Text

''' <summary>
''' Names held in configuration registers and PLC tables, as UTF-8 bytes.
''' </summary>
Module Mod_WriteFont
    ''' <summary>
    ''' Reads Length registers from Start as a string. Each register carries two UTF-8 bytes, low
    ''' byte first; reading stops at a zero low byte, or after a low byte whose high byte is zero.
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        Dim tmpValue As UInt16
        Dim tmpByteA() As Byte
        Dim tmpByteList As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            If fromModValue Then
                tmpValue = Config.ConfigList(Start + i).ModValue
            Else
                tmpValue = Config.ConfigList(Start + i).IndataValue
            End If
            tmpByteA = BitConverter.GetBytes(tmpValue)
            If tmpByteA(0) = 0 Then Exit For
            If tmpByteA(1) = 0 Then
                tmpByteList.Add(tmpByteA(0))
                Exit For
            End If
            tmpByteList.AddRange(tmpByteA)
        Next
        Return New UTF8Encoding().GetString(tmpByteList.ToArray).Trim
    End Function

    ''' <summary>
    ''' Reads up to Length bytes of Pdata from Start as a string, one byte per position, stopping at
    ''' the first zero.
    ''' </summary>
    Public Function stringFromConfig_PLC(ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20) As String
        Dim tmpByteList As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            If Pdata(Start + i) = 0 Then Exit For
            tmpByteList.Add(Pdata(Start + i))
        Next
        Return New UTF8Encoding().GetString(tmpByteList.ToArray).Trim
    End Function
End Module
