''' <summary>
''' Text kept in configuration registers. Ten registers hold 20 bytes, the first byte in the low
''' half; a byte below &amp;HFA is a character, a byte from &amp;HFA on starts a two-byte glyph
''' number into ConstHZ_Str &amp; NewHZ_Str.
''' </summary>
Module HGM7200NMain_F
    ''' <summary>Refreshes Config_string from the sensor name registers of block 2000.</summary>
    Public Sub Config_to_String()
        Config_string.传感器1字符串 = Config_Conversion_String(BigConfig_2000, Mod_Enum_7200N.Config_2000.传感器1字符串1, 10)
        Config_string.传感器2字符串 = Config_Conversion_String(BigConfig_2000, Mod_Enum_7200N.Config_2000.传感器2字符串1, 10)
        Config_string.传感器3字符串 = Config_Conversion_String(BigConfig_2000, Mod_Enum_7200N.Config_2000.传感器3字符串1, 10)
    End Sub

    ''' <summary>
    ''' The text of Length registers from Start. A glyph number beyond the known glyphs reads as a
    ''' space.
    ''' </summary>
    Public Function Config_Conversion_String(ByVal Config As BigConfig, ByVal Start As Integer, ByVal Length As Integer) As String
        Dim Ret As New List(Of Byte)
        Dim Glyphs As String = ConstHZ_Str & NewHZ_Str
        Dim returnValue As String = ""
        For i As Integer = 0 To Length - 1
            Ret.Add(CByte(Config.ConfigList(Start + i).IndataValue And &HFF))
            Ret.Add(CByte(Config.ConfigList(Start + i).IndataValue >> 8))
        Next
        Dim k As Integer = 0
        While k < Ret.Count
            If Ret(k) >= &HFA And k + 1 < Ret.Count Then
                Dim m As Integer = (Ret(k) - 250) * 256 + Ret(k + 1)
                returnValue &= If(m >= Len(Glyphs), " ", Glyphs(m))
                k += 2
            Else
                If Ret(k) <> 0 Then returnValue &= Chr(Ret(k))
                k += 1
            End If
        End While
        Return Trim(returnValue)
    End Function
End Module
