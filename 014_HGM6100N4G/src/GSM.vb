''' <summary>
''' The GSM site text in the GSM block (2600): its length at word 56 (GSM站点信息长度), the text from
''' word 57 (GSM站点信息), two characters a word with the first in the low byte, so "AB" is &amp;H4241.
''' </summary>
Module GSM
    ''' <summary>
    ''' The site text the GSM block's entries hold, as long as its length word says (38 characters
    ''' at most); zero bytes are skipped.
    ''' </summary>
    Public Function ReadValueDes() As String
        Dim Text As String = ""
        Dim Length As Integer = Math.Min(38, CInt(BigConfig_GSM_2600.ConfigList(GSM站点信息长度).IndataValue))
        For i As Integer = 0 To Length - 1
            Dim w As UShort = BigConfig_GSM_2600.ConfigList(GSM站点信息 + i \ 2).IndataValue
            Dim b As Integer = If(i Mod 2 = 0, w And &HFF, w >> 8)
            If b <> 0 Then Text &= Chr(b)
        Next
        Return Trim(Text)
    End Function

    ''' <summary>
    ''' Puts GSMString into the GSM block: its length, then (bitint - 2) / 2 words of text padded
    ''' with zeros (bitint 40 gives the 19 words from 57 to 75). Characters above &amp;H7F become
    ''' spaces; Nothing is taken as empty.
    ''' </summary>
    Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
        If GSMString Is Nothing Then GSMString = ""
        Dim Words As Integer = (bitint - 2) \ 2
        Dim Text() As Char = Trim(GSMString.Replace(Chr(0), "")).ToCharArray()
        If Text.Length > 2 * Words Then ReDim Preserve Text(2 * Words - 1)
        Dim Bytes(2 * Words - 1) As Byte
        For i As Integer = 0 To Text.Length - 1
            Bytes(i) = If(AscW(Text(i)) > &H7F, 32, AscW(Text(i)))
        Next
        With BigConfig_GSM_2600
            .ConfigList(GSM站点信息长度).IndataValue = Text.Length
            For i As Integer = 0 To Words - 1
                .ConfigList(GSM站点信息 + i).IndataValue = CUShort(Bytes(2 * i + 1)) << 8 Or Bytes(2 * i)
            Next
        End With
    End Sub
End Module
