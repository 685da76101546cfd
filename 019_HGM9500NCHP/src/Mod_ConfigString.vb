''' <summary>
''' The user's names stored in the register blocks and the PLC data, as GetAlarmStr reads them.
''' </summary>
Module Mod_ConfigString
    ''' <summary>
    ''' Reads a zero-terminated UTF-8 label packed two bytes per register, low byte first, over at
    ''' most Length registers. For example, "AB" is stored as one register 0x4241.
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Int16, Optional ByVal Length As Int16 = 10, Optional ByVal fromModValue As Boolean = False) As String
        Dim Pdata As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim x16 As UInt16
            If fromModValue Then
                x16 = Config.ConfigList(Start + i).ModValue
            Else
                x16 = Config.ConfigList(Start + i).IndataValue
            End If
            Dim x8bytes() As Byte = BitConverter.GetBytes(x16)
            ' UTF-8 text never contains a zero byte, so a zero low byte marks the end of the label.
            If x8bytes(0) = 0 Then               '已经到头了
                Exit For
            ElseIf x8bytes(1) = 0 Then         ' x16 < 256  最后一个字节
                Pdata.Add(x8bytes(0))
                Exit For
            Else
                Pdata.AddRange(x8bytes)
            End If
        Next
        Return New System.Text.UTF8Encoding().GetString(Pdata.ToArray).Trim
    End Function

    ''' <summary>
    ''' Byte-per-byte variant for PLC arrays. It reads up to Length bytes from Start and stops at
    ''' the first zero.
    ''' </summary>
    Public Function stringFromConfig_PLC(ByVal Start As Int16, ByVal Pdata() As Byte, Optional ByVal Length As Int16 = 20) As String
        Dim Pdata2 As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            If Pdata(Start + i) = 0 Then Exit For
            Pdata2.Add(Pdata(Start + i))
        Next
        Return New System.Text.UTF8Encoding().GetString(Pdata2.ToArray).Trim
    End Function
End Module
