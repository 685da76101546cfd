' Builds the text shown on the status form for digital inputs, outputs and active alarms, and
' shows alarm lists in a label plus list box pair. Each name is taken from a custom name in the
' Define_8510 configuration blocks when one is present, and otherwise from the built-in Chinese,
' Traditional Chinese or English table chosen by Common.Language. GetAlarmStr reads the real-time
' bit words in Define_8510.RealTimeByteData and appends the names of set bits to a caller's list.
' DisplayAlarm then shows that list and toggles the header colours on each call. The other members
' reset engine readout labels to dashes and recolour a picture box on mouse down.
Imports NorleNix
Imports NorleNix.SharedFun

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These five labels are declared here with WithEvents and are among the labels that
    ''' SetInitEngineStrongInfo resets to dashes.
    ''' </summary>
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

    ''' <summary>
    ''' 获取开入的显示字符串
    ''' </summary>
    Private Function GetInputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, ByVal StrStartIndex As Integer, Optional ByVal CanCustom As Boolean = True) As String

        ' The custom name is read only when the entry at SetIndex has ModValue 0. Otherwise, or
        ' when that read gives an empty string, the text is the table entry selected by ModValue
        ' with its prefix removed. The result is always prefixed with the two-digit Index.
        Dim strTemp As String = ""

        ' A nonzero ModValue skips the custom name entirely, and CanCustom is then ignored, so the
        ' entry always falls through to the language table below.
        If Define_8510.BigConfig_Input.ConfigList(SetIndex).ModValue = 0 Then

            strTemp = stringFromConfig(Define_8510.BigConfig_Input, CShort(StrStartIndex), 10, True)

            '清空自定义名称后的出来的内容 不显示
            If CanCustom = False Then
                ' When CanCustom is False, whatever was read is replaced by the localized
                ' "Reserved" text. That text is never empty, so the table fallback below is
                ' skipped for this case.
                If Common.Language = Common._Language.zh_CN Then
                    strTemp = "保留"
                ElseIf Common.Language = Common._Language.zh_TW Then
                    strTemp = "保留"
                Else
                    strTemp = "Reserved"
                End If

            End If
        End If

        ' This catches both a nonzero ModValue and an empty custom name. The table entry is
        ' indexed by ModValue, so ModValue must lie within the Input_10 tables.
        If strTemp = "" Or Len(strTemp) = 0 Then
            strTemp = GetLanString(Define_8510.BigConfig_Input.ConfigList(SetIndex).ModValue, ParaSet_8510.Input_10_C, ParaSet_8510.Input_10_TW, ParaSet_8510.Input_10_E)
            ' Keeps the text from the fourth character on, dropping a three-character prefix. The
            ' table entry must be at least three characters long, because Mid raises an error for
            ' a negative length.
            strTemp = Mid(strTemp, 4, Len(strTemp) - 3)
            '0. Failure Input
        End If

        ' Format pads Index to two digits, so Index 7 with the name "Remote Start" gives "07
        ' Remote Start".
        Return Format(Index, "00") & " " & strTemp

    End Function

    ''' <summary>
    ''' 获取开出的显示字符串
    ''' </summary>
    Private Function GetOutputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, ByVal StrStartIndex As Integer) As String

        ' Unlike GetInputStr, the custom output name is always read first, with no ModValue check
        ' and no Reserved case. SetIndex is used only to pick the table entry when that name is
        ' empty.
        Dim strTemp As String = ""

        strTemp = stringFromConfig(Define_8510.BigConfig_Output, CShort(StrStartIndex), 10, True)

        If strTemp = "" Or Len(strTemp) = 0 Then

            strTemp = GetLanString(Define_8510.BigConfig_Output.ConfigList(SetIndex).ModValue, ParaSet_8510.Output_10_C, ParaSet_8510.Output_10_TW, ParaSet_8510.Output_10_E)
            ' Keeps the text from the fifth character on, dropping four prefix characters rather
            ' than the three dropped for inputs. The same minimum-length rule applies.
            strTemp = Mid(strTemp, 5, Len(strTemp) - 4)

        End If

        ' Index is concatenated without padding, so 7 gives "7 name", unlike the "07" form of
        ' GetInputStr.
        Return Index & " " & strTemp

    End Function

    ''' <summary>
    ''' An empty custom name yields an empty string, which GetAlarmStr later replaces with the
    ''' default table text. A non-empty name gets the join text at position index from the JoinStr
    ''' tables appended, so one name can produce several distinct alarm strings.
    ''' </summary>
    Private Function GetUserDefineStr(ByVal index As Byte, ByVal tempStr As String) As String
        If tempStr = "" Then
            Return ""
        Else
            Return tempStr & GetLanString(index, JoinStr_C, JoinStr_TW, JoinStr_E)
        End If
    End Function

    ''' <summary>
    ''' Builds a 320-entry name table keyed by alarm slot, then walks the status words from startID
    ''' to endID. For every bit that BitUshortN reports as set, it appends the slot's name to
    ''' StrList. Every slot is rebuilt on each call, so changed custom names and language show up on
    ''' the next refresh.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal startID As UInt16, ByVal endID As UInt16)
        ' 320 slots cover 20 words of 16 bits. Slot k belongs to bit k Mod 16 of the word k \ 16
        ' positions after startID.
        Dim alarmStrs(319) As String
        Dim i, j As Integer

        '保护条目字符串
        Dim MPCLStr As String = stringFromConfig(Define_8510.BigConfig_Sensor, 39, 10, True)
        ' Each sensor name expands into four consecutive slots, with join suffixes 0 to 3. An
        ' empty sensor name leaves all four slots empty, so all four take their default texts.
        alarmStrs(23) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(24) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(25) = GetUserDefineStr(2, MPCLStr)
        alarmStrs(26) = GetUserDefineStr(3, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_Sensor, 96, 10, True)
        alarmStrs(27) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(28) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(29) = GetUserDefineStr(2, MPCLStr)
        alarmStrs(30) = GetUserDefineStr(3, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_Sensor, 145, 10, True)
        alarmStrs(31) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(32) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(33) = GetUserDefineStr(2, MPCLStr)
        alarmStrs(34) = GetUserDefineStr(3, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_Sensor, 198, 10, True)
        alarmStrs(35) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(36) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(37) = GetUserDefineStr(2, MPCLStr)
        alarmStrs(38) = GetUserDefineStr(3, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_Sensor, 247, 10, True)
        alarmStrs(39) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(40) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(41) = GetUserDefineStr(2, MPCLStr)
        alarmStrs(42) = GetUserDefineStr(3, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_Sensor, 296, 10, True)
        ' The sixth sensor block maps to slots 233 to 236, away from the first five blocks at 23
        ' to 42, because slot positions follow the fixed alarm layout rather than the block order.
        alarmStrs(233) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(234) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(235) = GetUserDefineStr(2, MPCLStr)
        alarmStrs(236) = GetUserDefineStr(3, MPCLStr)

        ' Input names sit every 15 positions from offset 5. The first twelve fill slots 80 to 91,
        ' and the next eight, below, continue the same stride into slots 243 to 250.
        alarmStrs(80) = stringFromConfig(Define_8510.BigConfig_Input, 5, 10, True)
        alarmStrs(81) = stringFromConfig(Define_8510.BigConfig_Input, 20, 10, True)
        alarmStrs(82) = stringFromConfig(Define_8510.BigConfig_Input, 35, 10, True)
        alarmStrs(83) = stringFromConfig(Define_8510.BigConfig_Input, 50, 10, True)
        alarmStrs(84) = stringFromConfig(Define_8510.BigConfig_Input, 65, 10, True)
        alarmStrs(85) = stringFromConfig(Define_8510.BigConfig_Input, 80, 10, True)
        alarmStrs(86) = stringFromConfig(Define_8510.BigConfig_Input, 95, 10, True)
        alarmStrs(87) = stringFromConfig(Define_8510.BigConfig_Input, 110, 10, True)
        alarmStrs(88) = stringFromConfig(Define_8510.BigConfig_Input, 125, 10, True)
        alarmStrs(89) = stringFromConfig(Define_8510.BigConfig_Input, 140, 10, True)
        alarmStrs(90) = stringFromConfig(Define_8510.BigConfig_Input, 155, 10, True)
        alarmStrs(91) = stringFromConfig(Define_8510.BigConfig_Input, 170, 10, True)

        alarmStrs(243) = stringFromConfig(Define_8510.BigConfig_Input, 185, 10, True)
        alarmStrs(244) = stringFromConfig(Define_8510.BigConfig_Input, 200, 10, True)
        alarmStrs(245) = stringFromConfig(Define_8510.BigConfig_Input, 215, 10, True)
        alarmStrs(246) = stringFromConfig(Define_8510.BigConfig_Input, 230, 10, True)
        alarmStrs(247) = stringFromConfig(Define_8510.BigConfig_Input, 245, 10, True)
        alarmStrs(248) = stringFromConfig(Define_8510.BigConfig_Input, 260, 10, True)
        alarmStrs(249) = stringFromConfig(Define_8510.BigConfig_Input, 275, 10, True)
        alarmStrs(250) = stringFromConfig(Define_8510.BigConfig_Input, 290, 10, True)

        ' Sixteen expansion-input names, read every 15 positions from offset 7, fill slots 113 to
        ' 128 in order.
        alarmStrs(113) = stringFromConfig(Define_8510.BigConfig_EXPInput, 7, 10, True)
        alarmStrs(114) = stringFromConfig(Define_8510.BigConfig_EXPInput, 22, 10, True)
        alarmStrs(115) = stringFromConfig(Define_8510.BigConfig_EXPInput, 37, 10, True)
        alarmStrs(116) = stringFromConfig(Define_8510.BigConfig_EXPInput, 52, 10, True)
        alarmStrs(117) = stringFromConfig(Define_8510.BigConfig_EXPInput, 67, 10, True)
        alarmStrs(118) = stringFromConfig(Define_8510.BigConfig_EXPInput, 82, 10, True)
        alarmStrs(119) = stringFromConfig(Define_8510.BigConfig_EXPInput, 97, 10, True)
        alarmStrs(120) = stringFromConfig(Define_8510.BigConfig_EXPInput, 112, 10, True)
        alarmStrs(121) = stringFromConfig(Define_8510.BigConfig_EXPInput, 127, 10, True)
        alarmStrs(122) = stringFromConfig(Define_8510.BigConfig_EXPInput, 142, 10, True)
        alarmStrs(123) = stringFromConfig(Define_8510.BigConfig_EXPInput, 157, 10, True)
        alarmStrs(124) = stringFromConfig(Define_8510.BigConfig_EXPInput, 172, 10, True)

        alarmStrs(125) = stringFromConfig(Define_8510.BigConfig_EXPInput, 187, 10, True)
        alarmStrs(126) = stringFromConfig(Define_8510.BigConfig_EXPInput, 202, 10, True)
        alarmStrs(127) = stringFromConfig(Define_8510.BigConfig_EXPInput, 217, 10, True)
        alarmStrs(128) = stringFromConfig(Define_8510.BigConfig_EXPInput, 232, 10, True)

        ' Analog expansion blocks give three slots per name, with join suffixes 0 to 2, read every
        ' 49 positions from offset 47. The ten blocks of this module fill slots 134 to 163.
        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 47, 10, True)
        alarmStrs(134) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(135) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(136) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 96, 10, True)
        alarmStrs(137) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(138) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(139) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 145, 10, True)
        alarmStrs(140) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(141) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(142) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 194, 10, True)
        alarmStrs(143) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(144) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(145) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 243, 10, True)
        alarmStrs(146) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(147) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(148) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 292, 10, True)
        alarmStrs(149) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(150) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(151) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 341, 10, True)
        alarmStrs(152) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(153) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(154) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 390, 10, True)
        alarmStrs(155) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(156) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(157) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 439, 10, True)
        alarmStrs(158) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(159) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(160) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_1, 488, 10, True)
        alarmStrs(161) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(162) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(163) = GetUserDefineStr(2, MPCLStr)

        ' The second module uses the same offsets as the first and fills slots 168 to 197, leaving
        ' 164 to 167 to the default table.
        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 47, 10, True)
        alarmStrs(168) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(169) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(170) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 96, 10, True)
        alarmStrs(171) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(172) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(173) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 145, 10, True)
        alarmStrs(174) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(175) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(176) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 194, 10, True)
        alarmStrs(177) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(178) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(179) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 243, 10, True)
        alarmStrs(180) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(181) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(182) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 292, 10, True)
        alarmStrs(183) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(184) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(185) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 341, 10, True)
        alarmStrs(186) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(187) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(188) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 390, 10, True)
        alarmStrs(189) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(190) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(191) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 439, 10, True)
        alarmStrs(192) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(193) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(194) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN24_2, 488, 10, True)
        alarmStrs(195) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(196) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(197) = GetUserDefineStr(2, MPCLStr)

        ' This module starts at offset 41 with the same 49-position stride. Its eight blocks fill
        ' slots 209 to 232.
        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 41, 10, True)
        alarmStrs(209) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(210) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(211) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 90, 10, True)
        alarmStrs(212) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(213) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(214) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 139, 10, True)
        alarmStrs(215) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(216) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(217) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 188, 10, True)
        alarmStrs(218) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(219) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(220) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 237, 10, True)
        alarmStrs(221) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(222) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(223) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 286, 10, True)
        alarmStrs(224) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(225) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(226) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 335, 10, True)
        alarmStrs(227) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(228) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(229) = GetUserDefineStr(2, MPCLStr)

        MPCLStr = stringFromConfig(Define_8510.BigConfig_EXPAIN8, 384, 10, True)
        alarmStrs(230) = GetUserDefineStr(0, MPCLStr)
        alarmStrs(231) = GetUserDefineStr(1, MPCLStr)
        alarmStrs(232) = GetUserDefineStr(2, MPCLStr)


        ' Twenty names come from the PLC function data at offset i*30+10. For example, i=3 reads
        ' offset 100 into slot 95, so slots 92 to 111 are covered.
        For i = 0 To 19
            alarmStrs(92 + i) = stringFromConfig_PLC(CShort(i * 30 + 10), PLC_Function_Data, 20)
        Next


        ' Custom names win. Only slots left empty, whether never set or set from an empty name,
        ' take the default text. The chosen table must hold at least 320 entries, or indexing it
        ' raises an error.
        If Common.Language = Common._Language.zh_CN Then

            For i = 0 To alarmStrs.Length - 1
                If alarmStrs(i) = "" Then
                    alarmStrs(i) = ParaSet_8510.AlarmStr_C(i)
                End If
            Next


        ElseIf Common.Language = Common._Language.zh_TW Then
            For i = 0 To alarmStrs.Length - 1
                If alarmStrs(i) = "" Then
                    alarmStrs(i) = ParaSet_8510.AlarmStr_TW(i)
                End If
            Next

        Else
            For i = 0 To alarmStrs.Length - 1
                If alarmStrs(i) = "" Then
                    alarmStrs(i) = ParaSet_8510.AlarmStr_E(i)
                End If
            Next

        End If

        ' Worked example: with startID 100, bit 5 of word 102 maps to slot (102-100)*16+5 = 37.
        ' The range may span at most 20 words, or the slot index passes 319. If endID is below
        ' startID, nothing is added.
        For i = startID To endID
            For j = 0 To 15
                If BitUshortN(Define_8510.RealTimeByteData(i), CUShort(j)) Then
                    ' Names are appended to the existing list and nothing is cleared, so the
                    ' caller must pass an empty list to avoid duplicates.
                    StrList.Add(alarmStrs((i - startID) * 16 + j))
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Shows the alarm names in the list box, with lblStr and the count as the header. On each call
    ''' while alarms exist, the header switches between colorAlarm and white, so calling it
    ''' repeatedly makes the header flash.
    ''' </summary>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Windows.Forms.Label, ByRef listboxAlarm As Windows.Forms.ListBox, ByVal lblStr As String, ByVal colorAlarm As Color)

        ' With no alarms, both controls are hidden and their colours and items stay as they were
        ' until alarms return.
        If ListAlarm.Count = 0 Then
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
        Else
            lblAlarm.Visible = True
            listboxAlarm.Visible = True


            ' The items are replaced only when the count or any item's text differs. An unchanged
            ' list is left alone, so the list box is not cleared and refilled on every call.
            If ListAlarm.Count <> listboxAlarm.Items.Count Then
                listboxAlarm.Items.Clear()
                listboxAlarm.Items.AddRange(ListAlarm.ToArray)
            Else
                For i = 0 To ListAlarm.Count - 1
                    If ListAlarm(i) <> listboxAlarm.Items(i).ToString Then
                        listboxAlarm.Items.Clear()
                        listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                        Exit For
                    End If
                Next

            End If

            ' For example, lblStr "Warning" with three alarms gives "Warning(3)".
            lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"

            ' The back colour alternates on every call. Label46 always keeps black text. Other
            ' labels use colorAlarm text on a white background and white text on a colorAlarm
            ' background, so the text stays readable in both phases.
            If lblAlarm.BackColor = colorAlarm Then
                lblAlarm.BackColor = Color.White
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = colorAlarm
                End If
            Else
                lblAlarm.BackColor = colorAlarm

                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = Color.White
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Sets the thirteen readout labels to the "- - -" placeholder text.
    ''' </summary>
    Private Sub SetInitEngineStrongInfo()
        Label58.Text = "- - -"
        Label57.Text = "- - -"
        Label30.Text = "- - -"

        Label49.Text = "- - -"
        Label48.Text = "- - -"
        Label34.Text = "- - -"

        Label51.Text = "- - -"
        Label50.Text = "- - -"
        Label59.Text = "- - -"

        Label52.Text = "- - -"
        Label26.Text = "- - -"
        Label125.Text = "- - -"
        Label127.Text = "- - -"

    End Sub

    Private Sub PictureBox23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseDown

        ' DirectCast requires the sender to be a PictureBox. The colour has alpha 100 of 255, so
        ' the new background is partly transparent.
        DirectCast(sender, PictureBox).BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub


End Class
