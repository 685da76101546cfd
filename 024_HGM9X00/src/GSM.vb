' Converts the GSM site information between text and 16-bit configuration words. IndataConfig(151)
' picks the encoding: 1 means one byte per character and two characters per word, and any other
' value means one UTF-16 code unit per word. ReadValueDes builds a trimmed string from 38 bytes
' returned by ByteData or ByteDataG. WriteValueDes stores the text length in IndataConfig(215) and
' the packed text in the words after it.
Imports System.Math

Module GSM
    ''' <summary>
    ''' 49 rows of two columns. The first column takes the values 20, 21, 22, 27, 29 and 34, and the
    ''' second stays within 0 to 15.
    ''' </summary>
    Public GSMAction(,) As Int16 = { _
        {20, 0}, {20, 1}, {20, 2}, {20, 3}, {20, 4}, {20, 5}, {20, 6}, {20, 7}, _
        {20, 8}, {20, 9}, {20, 10}, {20, 11}, {20, 12}, {20, 13}, {20, 14}, {20, 15}, _
        {21, 0}, {21, 1}, {21, 4}, {21, 8}, {21, 9}, {21, 10}, {21, 12}, {21, 14}, _
        {22, 0}, {22, 2}, {22, 4}, {22, 5}, {22, 6}, {22, 8}, {22, 9}, {22, 10}, _
        {27, 0}, _
        {29, 0}, {29, 1}, {29, 2}, {29, 3}, {29, 4}, {29, 5}, {29, 6}, {29, 7}, _
        {34, 0}, {34, 1}, {34, 2}, {34, 3}, {34, 4}, {34, 5}, {34, 6}, {34, 7}}
#Region "描述"

    Public Function ReadValueDes(ByVal bitint As Integer) As String
        Dim StrBuff As String = ""
        Try
            Dim LBtyeTemp As Byte
            Dim HBtyeTemp As Byte
            Dim wordTemp As UInt16
            Dim LByteIdx As Byte = 0
            Dim HByteIdx As Byte = 0
            Dim j As Byte
            ' Each array holds 19 characters. The result interleaves them as H0 L0 H1 L1, giving
            ' up to 38 characters.
            Dim HbyteData(18), LbyteData(18) As Byte
            j = 0
            If IndataConfig(151) = 1 Then
                While j < 38
                    LBtyeTemp = ByteData(Mod_ComProtocol.HGM7200_Config_GSM.GSM站点信息, j)
                    j += 1
                    ' A byte of &H80 or above also consumes the following byte, and the pair
                    ' becomes one space in each array, so non-ASCII text reads back as spaces.
                    If LBtyeTemp >= &H80 Then
                        HBtyeTemp = ByteData(Mod_ComProtocol.HGM7200_Config_GSM.GSM站点信息, j)
                        j += 1

                        wordTemp = LBtyeTemp
                        HbyteData(HByteIdx) = 32
                        HByteIdx += 1
                        wordTemp = (wordTemp << 8) + Cint16(HBtyeTemp)
                        LbyteData(LByteIdx) = 32
                        LByteIdx += 1
                    Else
                        If LBtyeTemp <> 0 Then
                            ' j has already advanced, so a byte from an even offset lands in
                            ' LbyteData and one from an odd offset lands in HbyteData. Bytes "A"
                            ' and "B" at offsets 0 and 1 therefore come out as "BA". Zero bytes
                            ' are skipped, which shifts later characters forward.
                            If j Mod 2 = 0 Then
                                HbyteData(HByteIdx) = LBtyeTemp
                                HByteIdx += 1
                            Else
                                LbyteData(LByteIdx) = LBtyeTemp
                                LByteIdx += 1
                            End If
                        End If
                    End If
                End While
                j = 0
                While j < 19
                    StrBuff = StrBuff + Chr(HbyteData(j)) + Chr(LbyteData(j))
                    j += 1
                End While
            Else
                ' Each two bytes form one character, first byte low and second byte high: &H41
                ' then &H00 gives &H0041, "A". The 38 bytes yield 19 characters.
                While j < 38
                    LBtyeTemp = ByteDataG(Mod_ComProtocol.HGM7200_Config_GSM.GSM站点信息, j)
                    j += 1
                    HBtyeTemp = ByteDataG(Mod_ComProtocol.HGM7200_Config_GSM.GSM站点信息, j)
                    j += 1
                    wordTemp = LBtyeTemp
                    wordTemp = (HBtyeTemp * 256) + Cint16(wordTemp)
                    StrBuff = StrBuff & ChrW(wordTemp)
                End While
            End If
            ReadValueDes = Trim(StrBuff)
        Catch ex As Exception
            ' On any exception the text built so far is returned trimmed instead of the error
            ' propagating.
            ReadValueDes = Trim(StrBuff)
        End Try
    End Function

    Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
        Dim LBtyeTemp As Byte = 1
        Dim HBtyeTemp As Byte = 1
        Dim wordTemp As UInt16 = 0
        Dim ChangeTemp As UInt16 = 0

        ' Nothing is treated as empty, which then leads to the clearing branch.
        If GSMString Is Nothing Then GSMString = ""

        GSMString = (Trim(GSMString.Replace(Chr(0), "")))
        If IndataConfig(151) = 1 Then
            ' The placeholder text at index 48 in the three ParaSet tables counts as no value,
            ' like an empty string, and clears the block.
            If GSMString <> ParaSet.info_Text_C(48) And GSMString <> ParaSet.info_Text_E(48) And GSMString <> ParaSet.info_Text_TW(48) And GSMString <> "" Then
                For Each c As Char In GSMString
                    ' Code points above &H80 become spaces, so only single-byte characters are
                    ' packed in this mode.
                    If AscW(c) > &H80 Then
                        GSMString = GSMString.Replace(c, " ")
                    End If
                Next
                GSMString = (Trim(GSMString))
                IndataConfig(215) = Len(GSMString)
                ' Packs two characters per word, the first in the low byte: "AB" gives &H41 +
                ' (&H42 << 8) = &H4241 in IndataConfig(216). LBtyeTemp starts at 1 and rises by 2
                ' per word, and its half selects 216, 217 and so on. With bitint = 40 the loop
                ' fills words 216 to 234 and zero-pads once the text ends.
                While LBtyeTemp < (bitint - 2)
                    If HBtyeTemp <= Len(GSMString) Then
                        If ChangeTemp > &H80 Then
                            wordTemp = ChangeTemp And &HFF
                        Else
                            wordTemp = Cuint16(Asc(Mid$(GSMString, HBtyeTemp, 1)))
                            HBtyeTemp += 1
                            ChangeTemp = 0
                        End If
                        If HBtyeTemp <= Len(GSMString) Then
                            LBtyeTemp += 1
                            ChangeTemp = Cuint16(Asc(Mid$(GSMString, HBtyeTemp, 1)))
                            HBtyeTemp += 1
                            If ChangeTemp > &H80 Then
                                wordTemp = ((ChangeTemp << 8)) + (wordTemp >> 8)
                                LBtyeTemp += 1
                            Else
                                wordTemp = (wordTemp + (ChangeTemp << 8))
                                LBtyeTemp += 1
                            End If
                        Else
                            ' An odd final character sits alone in the low byte; for example,
                            ' "ABC" puts &H43 into IndataConfig(217).
                            wordTemp = 0 + wordTemp
                            LBtyeTemp += 1
                        End If
                        IndataConfig(215 + (LBtyeTemp \ 2)) = wordTemp
                    Else
                        If ChangeTemp >= 256 Then
                            wordTemp = ChangeTemp And &HFF
                            ChangeTemp = 0
                        Else
                            wordTemp = 0
                        End If
                        LBtyeTemp += 2
                        wordTemp = 0 + ((wordTemp << 8))
                        IndataConfig(215 + (LBtyeTemp \ 2)) = wordTemp
                    End If
                End While
            Else
                ' The length becomes 0 and words 216 to 234 are zeroed.
                IndataConfig(215) = 0
                HBtyeTemp = 1
                Do
                    IndataConfig(215 + HBtyeTemp) = 0
                    HBtyeTemp += 1
                Loop Until HBtyeTemp > 19
            End If
        ElseIf GSMString <> ParaSet.info_Text_C(48) And GSMString <> ParaSet.info_Text_E(48) And GSMString <> ParaSet.info_Text_TW(48) And GSMString <> "" Then
            ' Stores one character per word as its code. The "00000" formatting converts back to
            ' the same number on assignment, so "A" stores 65.
            IndataConfig(215) = Len(GSMString)
            While LBtyeTemp < (bitint - 2)
                LBtyeTemp += 2
                If HBtyeTemp <= Len(GSMString) Then
                    wordTemp = Format(Cuint16(Cint16(AscW(Mid$(GSMString, HBtyeTemp, 1)))), "00000")
                    HBtyeTemp += 1
                    IndataConfig(215 + (LBtyeTemp \ 2)) = wordTemp
                Else
                    ' "00000" converts to 0, padding the remaining words.
                    IndataConfig(215 + (LBtyeTemp \ 2)) = "00000"
                End If
            End While
        Else
            ' Same clearing as above: the length becomes 0 and words 216 to 234 are set to zero.
            IndataConfig(215) = 0
            HBtyeTemp = 1
            Do
                IndataConfig(215 + HBtyeTemp) = "00000"
                HBtyeTemp += 1
            Loop Until HBtyeTemp > 19
        End If
    End Sub

#End Region
End Module
