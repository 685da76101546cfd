''' <summary>
''' The glyph library the font table is built from (FontUtil.findFontChar, sortUnicode). The
''' library itself is not part of the source, so the dictionary starts empty.
''' </summary>
Module FontDic
    Public dic As Dictionary(Of UInt16, FontEntity)

    ''' <summary>Sets up the dictionary once; later calls keep it.</summary>
    Public Sub initDic()
        If dic Is Nothing Then dic = New Dictionary(Of UInt16, FontEntity)
    End Sub
End Module
