Imports NorleNix.Common
''' <summary>
''' The SMS site text, kept in block 1700 from 描述1 on: two characters a word, the first in the low
''' byte; a text shorter than the words hold ends in zero bytes.
''' </summary>
Module GSM
    ''' <summary>The site text as the 20 words of BigConfig_GSM_1700 hold it.</summary>
    Public Function ReadValueDes() As String
        Dim Ret As New System.Text.StringBuilder
        For i As Integer = 0 To 19
            Dim Value As UInt16 = BigConfig_GSM_1700.ConfigList(Mod_Enum_7200N.Config_GSM_1700.描述1 + i).IndataValue
            For Each b As Integer In {Value And &HFF, Value >> 8}
                If b <> 0 Then Ret.Append(If(b < &H80, Chr(b), " "))
            Next
        Next
        Return Trim(Ret.ToString())
    End Function

    ''' <summary>
    ''' Puts GSMString into the words from 描述1 on, bitint bytes at most; characters past ASCII
    ''' become spaces, and the words the text leaves are zeroed.
    ''' </summary>
    Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
        If GSMString Is Nothing Then GSMString = ""
        GSMString = Trim(GSMString.Replace(Chr(0), ""))
        Dim Bytes(bitint - 1) As Byte
        For i As Integer = 0 To Math.Min(Len(GSMString), bitint) - 1
            Dim c As Integer = AscW(GSMString(i))
            Bytes(i) = CByte(If(c < &H80, c, 32))
        Next
        For i As Integer = 0 To bitint \ 2 - 1
            BigConfig_GSM_1700.ConfigList(Mod_Enum_7200N.Config_GSM_1700.描述1 + i).IndataValue = CUShort(Bytes(2 * i + 1)) << 8 Or Bytes(2 * i)
        Next
    End Sub
End Module
