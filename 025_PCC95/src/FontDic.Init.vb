Partial Module FontDic
    ''' <summary>
    ''' Sets up the font dictionary once; a call while another runs, or after it is done, does
    ''' nothing. The glyph library itself is not part of the source, so the dictionary starts empty.
    ''' </summary>
    Public Sub initDic()
        If DicFlag Or DicIsRun Then Exit Sub
        DicIsRun = True
        Dic = New Dictionary(Of UInt16, FontEntity)
        FontUsage = New FontEntity() {}
        DicFlag = True
        DicIsRun = False
    End Sub
End Module
