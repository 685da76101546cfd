''' <summary>
''' The communication cycle of the HGM7100N controller, one step a call (the main window's timer
''' calls Main_Cycle): the live status and monitor words, remote commands, reading and writing the
''' configuration, reading the controller's character table and writing a translation
''' (Frm_Translate) to its font flash.
''' </summary>
Module WorkMain_7100N
    ''' <summary>The blocks in the order they are read and written.</summary>
    Public Function AllBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1100, BigConfig_1200, BigConfig_1300, BigConfig_1400, BigConfig_1500, BigConfig_1600,
                                BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000, BigConfig_4000, BigConfig_4100, BigConfig_4200,
                                BigConfig_4500, BigConfig_4600, BigConfig_4700}
    End Function

    ''' <summary>
    ''' WorkNum is advanced first, so a step that sets WorkNum to N makes the next call run step
    ''' N + 1; 0 makes it run step 1, which drops every request after a failure.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RemoteControl = 0
                ComCmd.RModeConfig = True
                ComCmd.WriteLangString = False
                ComCmd.WriteFlag = False
                ComCmd.WriteChars = False
                AlarmType = _AlarmType.无报警
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                If Not Com_Err Then Com_Refresh = True
            Case 2
                If Not ReadLiveData() Then
                    WorkNum = 0
                    Exit Select
                End If
                If ComCmd.ReadMonitorData Then
                    ' The blocks the monitor screens show are read again on every eleventh pass.
                    If ReadModdataCount < 10 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        For Each b In New BigConfig() {BigConfig_1000, BigConfig_1200, BigConfig_1300, BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000}
                            If Not b.ReadModValue() Then
                                WorkNum = 0
                                Exit Select
                            End If
                        Next
                    End If
                    ' Requests are served in this order; with none the live read repeats.
                    If ComCmd.RModeConfig Then
                        WorkNum = 2
                    ElseIf ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3
                    ElseIf ComCmd.RConfig Then
                        WorkNum = 4
                    ElseIf ComCmd.WConfig Then
                        WorkNum = 5
                    ElseIf ComCmd.ReadUnicode Then
                        WorkNum = 6
                    ElseIf ComCmd.WriteFlag Or ComCmd.WriteChars Or ComCmd.WriteLangString Then
                        WorkNum = 7
                    Else
                        WorkNum = 1
                    End If
                End If
            Case 3
                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RemoteControl <> 0 Then
                    ' RemoteControl is the coil number plus one; the coil is switched on, or off
                    ' when RemoteContorlFlag was cleared for this command.
                    If Not ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), If(RemoteContorlFlag = 0, 0US, &HFF00US)) Then
                        WorkNum = 0
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                If ComCmd.RConfig Then
                    If Not ReadAllConfig() Then
                        ' RConfig stays set, so the read is tried again on a later pass.
                        WorkNum = 0
                        Exit Select
                    End If
                    ComCmd.RConfig = False
                    MsgBox(Info(ParaSet_7100N.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
                End If
            Case 6
                If ComCmd.WConfig Then
                    Dim ok As Boolean = WriteAllConfig()
                    ComCmd.WConfig = False
                    If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                    If ok Then
                        MsgBox(Info(ParaSet_7100N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
                    Else
                        WorkNum = 0
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
                    End If
                End If
            Case 7
                If ComCmd.ReadUnicode Then
                    If ReadCharTable() Then
                        ComCmd.ReadUnicode = False
                    Else
                        WorkNum = 0
                    End If
                End If
            Case 8
                ' A translation's write: the glyph area is prepared, then its glyphs and codes
                ' are written, then its strings. A failure drops all three at step 1.
                If ComCmd.WriteFlag Then
                    SetProgress(35)
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr, 0) OrElse Not ReadWriteZiKu(0, 9, Chinese_Addr, 1) Then
                        WriteFailed()
                        Exit Select
                    End If
                    ComCmd.WriteFlag = False
                End If
            Case 9
                If ComCmd.WriteChars Then
                    If Not WriteCharTable() Then
                        WriteFailed()
                        Exit Select
                    End If
                    ComCmd.WriteChars = False
                    ' The table is read back on a later pass.
                    ComCmd.ReadUnicode = True
                End If
            Case 10
                If ComCmd.WriteLangString Then
                    If Not WriteMenuStrings() Then
                        WriteFailed()
                        Exit Select
                    End If
                    ComCmd.WriteLangString = False
                    If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_7100N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the status words and the monitor block, and sets AlarmType from the common alarm bits
    ''' of status word 0 (bit 1 shutdown, 3 trip and stop, 4 trip, 2 warning).
    ''' </summary>
    Public Function ReadLiveData() As Boolean
        If Not BigConfig_JianKong.ReadConfig() Then Return False
        Dim Status As UShort = BigConfig_JianKong.ConfigList(0).IndataValue
        If BitUshortN(Status, 1) Then
            AlarmType = _AlarmType.报警停机
        ElseIf BitUshortN(Status, 3) Then
            AlarmType = _AlarmType.跳闸停机
        ElseIf BitUshortN(Status, 4) Then
            AlarmType = _AlarmType.跳闸不停机
        ElseIf BitUshortN(Status, 2) Then
            AlarmType = _AlarmType.警告
        Else
            AlarmType = _AlarmType.无报警
        End If
        Return BigConfig_Monitor.ReadConfig()
    End Function

    ''' <summary>
    ''' Reads every block, then lets the open screen reload from them. The first block that fails
    ''' stops the read.
    ''' </summary>
    Public Function ReadAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        SetProgress(0)
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).ReadConfig() Then Return False
            SetProgress((i + 1) * 100 \ Blocks.Length)
        Next
        ReadValueFlag = True
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        ReadValueFlag = False
        Return True
    End Function

    ''' <summary>
    ''' Lets the open screen store its values, reads what the controller holds, then writes every
    ''' register that differs. The first block that fails stops the write.
    ''' </summary>
    Public Function WriteAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        ReadValueFlag = False
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        CancelFlag = False
        SetProgress(0)
        For Each b In Blocks
            If Not b.ReadModValue() Then Return False
        Next
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).WriteConfig(i * 100 \ Blocks.Length, 100 \ Blocks.Length) Then Return False
        Next
        Return True
    End Function

    Private Sub WriteFailed()
        WorkNum = 0
        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
    End Sub

    ''' <summary>
    ''' Writes the glyphs of the table from Chinese_Addr on, fixed characters then added ones (the
    ''' order of WriteZiKu's codes from 64000 on), then the count of added characters (register
    ''' 20001) and their codes after the fixed ones' (two bytes a character from byte 20008 on).
    ''' </summary>
    Public Function WriteCharTable() As Boolean
        Dim Glyphs As String = ""
        For Each c As Char In StrWord & OtherStrWord
            Glyphs &= GetZiku(AscW(c))
        Next
        If Not ReadWriteZiKu(0, 10, Chinese_Addr, Len(Glyphs), Glyphs, 40, 45) Then Return False
        If Not ReadWriteData(0, 6, 20001, Len(OtherStrWord)) Then Return False
        Return OtherStrWordUcode = "" OrElse ReadWriteZiKu(0, 10, CULng(20008 + Len(StrWord) * 2), Len(OtherStrWordUcode), OtherStrWordUcode)
    End Function

    ''' <summary>Prepares the string area and writes MenuString, the translated lines, to it.</summary>
    Public Function WriteMenuStrings() As Boolean
        If Not ReadWriteZiKu(0, 9, mainotherString_Addr, 0) OrElse Not ReadWriteZiKu(0, 9, mainotherString_Addr, 1) Then Return False
        System.Threading.Thread.Sleep(200)
        Return ReadWriteZiKu(0, 10, mainotherString_Addr, Len(MenuString), MenuString, 50, 100)
    End Function

    ''' <summary>
    ''' Reads the controller's character table: register 20000 counts its fixed characters, 20001
    ''' the ones added to it, and their codes follow from 20004, fixed ones first.
    ''' </summary>
    Public Function ReadCharTable() As Boolean
        If Not ReadWriteData(ModAddr, 3, 20000, 2) Then Return False
        Dim FixNum As Integer = InData(0)
        Dim NewNum As Integer = InData(1)
        Dim Fix As String = ""
        Dim Added As String = ""
        If FixNum + NewNum > 0 Then
            If Not ReadWriteData(ModAddr, 3, 20004, FixNum + NewNum) Then Return False
            For i As Integer = 0 To FixNum + NewNum - 1
                If i < FixNum Then Fix &= ChrW(InData(i)) Else Added &= ChrW(InData(i))
            Next
        End If
        StrWord = Fix
        OtherStrWord = Added
        OtherStrWordUcode = ""
        For Each c As Char In Added
            OtherStrWordUcode &= Mid(Hex(AscW(c) + 65536), 2, 4)
        Next
        Return True
    End Function
End Module
