Imports NorleNix.Common

''' <summary>
''' The newer font method's flash (firmware RealTimeData(171) &gt;= 44): the glyphs of
''' ZK_Info.NewZK_Str from NewZK_Addr on, 72 bytes each, and their Unicode codes from 20008 on
''' (HGM7200NMain_F.WriteUcode_New); GetZiku (NorleNix's Mod_Flash) draws the glyphs.
''' </summary>
Module ZiKu_7200N
    Public Const NewZK_Addr As ULong = &H8010000UL

    ''' <summary>Prepares the glyph area (commands 0 and 1); False at the first failing step.</summary>
    Public Function ClrFlashZK_New() As Boolean
        If ProgressBar IsNot Nothing Then ProgressBar.Value = If(ComCmd.WConfig, 10, 35)
        If Not ReadWriteZiKu(0, 9, NewZK_Addr, 0, "0") Then Return False
        Return ReadWriteZiKu(0, 9, NewZK_Addr, 1, "0")
    End Function

    ''' <summary>
    ''' Writes the glyphs of ZK_Info.NewZK_Str and ends the write (command 2). A failure returns
    ''' False with NowWriteZK still set.
    ''' </summary>
    Public Function WriteFlashZK_New() As Boolean
        NowWriteZK = True
        ByteNum = ""
        For M As Integer = 1 To Len(ZK_Info.NewZK_Str)
            ByteNum += GetZiku(AscW(Mid(ZK_Info.NewZK_Str, M, 1)))
        Next
        If Not ReadWriteZiKu(0, 10, NewZK_Addr, Len(ByteNum), ByteNum, 20, 80) Then Return False
        If Not ReadWriteZiKu(0, 9, NewZK_Addr, 2, "0") Then Return False
        ByteNum = ""
        NowWriteZK = False
        Return True
    End Function

    ''' <summary>
    ''' Returns True at once when there are no new characters. Otherwise erase-and-write is tried up
    ''' to three times, then the code table up to three times; False if either stage never succeeds.
    ''' The character set is read back on every path.
    ''' </summary>
    Public Function NewZK_Write() As Boolean
        Try
            If Len(ZK_Info.NewZK_Str) = 0 Then Return True
            Dim WriteOk As Boolean = False
            For SCX As Integer = 0 To 2
                If ClrFlashZK_New() AndAlso WriteFlashZK_New() Then
                    WriteOk = True
                    Exit For
                End If
            Next
            If Not WriteOk Then Return False
            For SCX As Integer = 0 To 2
                If HGM7200NMain_F.WriteUcode_New() Then Return True
            Next
            Return False
        Catch ex As Exception
            Return False
        Finally
            WorkMain_7200N.ReadUnicode()
        End Try
    End Function

    ''' <summary>
    ''' Reads back the last five new glyphs (all of them when there are fewer) and compares them with
    ''' GetZiku's: 0 when the read fails, 2 on any difference, 1 when all match.
    ''' </summary>
    Public Function CheckZK() As Integer
        Dim First As Integer = Math.Max(0, ZK_Info.NewZK_Num - 5)
        Dim Count As Integer = ZK_Info.NewZK_Num - First
        Dim strzk As String = ""
        For i As Integer = First + 1 To ZK_Info.NewZK_Num
            strzk += GetZiku(AscW(Mid(ZK_Info.NewZK_Str, i, 1)))
        Next
        If Not ReadWriteZiKu(0, 11, NewZK_Addr + CULng(First * 72), Count * 72 * 2) Then Return 0
        If readzkList.Count * 2 <> Len(strzk) Then Return 2
        For l As Integer = 0 To readzkList.Count - 1
            If readzkList(l) <> Convert.ToByte(strzk.Substring(2 * l, 2), 16) Then Return 2
        Next
        Return 1
    End Function
End Module
