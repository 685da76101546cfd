Imports System.IO

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Writes the controller configuration as "name=value" lines to a temporary file and then
    ''' prints that file. InitValue(1) picks the language: 0 is Simplified Chinese, 2 is Traditional
    ''' Chinese, and any other value is English. Each line goes into a slot of GetMystring, and the
    ''' slot number, not the read order, decides where the line appears on paper.
    ''' </summary>
    Friend Sub printButton_Click()
        ' FileNew receives the number from FreeFile and is passed to every FileOpen, Print and
        ' FileClose call below. Index names the GetMystring slot for the current parameter. Every
        ' path that reaches the store at the end of a loop pass assigns Index earlier in that same
        ' pass, so no slot number carries over from the previous parameter.
        Dim FileNew, Index As Integer
        ' TempString holds one finished "name=value" line. Each pass first builds the plain-number
        ' form, and later cases may overwrite it with a text label, so the last assignment before
        ' the store wins.
        Dim TempString As String = ""
        ' Upper bound 500 gives slots 0..500. A slot left as Nothing is skipped when the file is
        ' written. The model-specific blocks below use ReDim Preserve to grow the array past 500
        ' without losing the lines already stored.
        Dim GetMystring(500) As String
        ' GetIndex is the loop variable shared by the three language loops and the synchroniser
        ' block. Its value after one loop means nothing to the next.
        Dim GetIndex = 0
        'set indatabinding and we will print.
        Try
            ' FreeFile returns a file number not currently in use. The Catch below closes the same
            ' number.
            FileNew = FreeFile()  '读得有效文件号
            ' OpenMode.Output creates or truncates the file, so each run replaces the previous
            ' temporary file. The same path is read back for printing below.
            FileOpen(FileNew, Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)
            ' ReadWriteFlag is not declared in this method, so clearing it here is visible outside
            ' the method as soon as this line runs, before the temporary file is built.
            ReadWriteFlag = False
            fr.Enabled = False  '关闭读串口
            ' fr is switched off and straight back on, so it is left enabled while the file is
            ' written. Only the act of changing its Enabled property has any effect here.
            fr.Enabled = True
            ' The header line is written before any parameter line, so it is always the first line
            ' of the file.
            If InitValue(1) = 0 Then
                '判断参数中文
                Print(FileNew, "控制器型号=" & InitValue(0) & vbNewLine)
                ' The loop covers indices 0 through 694 inclusive, 695 passes. Each parameter is
                ' handled once and either stored in exactly one slot or skipped. Indices above 694
                ' are touched only by the model-specific blocks after the language branches.
                For GetIndex = 0 To 694
                    ' From 284 upward, the scattered parameter ranges are packed into consecutive
                    ' slots that start at 153. The lines below give each range's slot numbers.
                    ' Parameters outside every listed range jump to labex and get no line.
                    If (GetIndex >= 284) And (GetIndex < 706) Then
                        ' Only values strictly above 32768 go through Cint16. A value of exactly
                        ' 32768 is printed as the plain number.
                        If IndataConfig(GetIndex) > 32768 Then
                            ' Cint16 receives the raw value, and its result is joined after "=".
                            ' This plain form stays unless the Select further down replaces the
                            ' whole line.
                            TempString = GetName(GetIndex) & "=" & Cint16(IndataConfig(GetIndex))
                        Else
                            ' Values up to and including 32768 are joined as they are, so the
                            ' printed text is the stored number itself.
                            TempString = GetName(GetIndex) & "=" & IndataConfig(GetIndex)
                        End If

                        '参数设置1
                        If (GetIndex >= 284) And (GetIndex <= 281) Then
                            Index = GetIndex - 129
                        ElseIf (GetIndex >= 285) And (GetIndex <= 292) Then
                            ' 285..292 become slots 153..160; for example, 285 - 132 = 153.
                            Index = GetIndex - 132
                        ElseIf (GetIndex >= 319) And (GetIndex <= 329) Then
                            ' 319..329 become slots 161..171 (319 - 158 = 161), directly after the
                            ' previous range.
                            Index = GetIndex - 26 - 132
                        ElseIf (GetIndex >= 333) And (GetIndex <= 335) Then
                            ' 333..335 become slots 172..174 (333 - 161 = 172).
                            Index = GetIndex - 3 - 26 - 132
                        ElseIf (GetIndex >= 340) And (GetIndex <= 343) Then
                            ' 340..343 become slots 175..178 (340 - 165 = 175).
                            Index = GetIndex - 4 - 3 - 132 - 26
                        ElseIf (GetIndex >= 370) And (GetIndex <= 372) Then
                            ' 370..372 become slots 179..181 (370 - 191 = 179).
                            Index = GetIndex - 191
                        ElseIf (GetIndex >= 383) And (GetIndex <= 386) Then
                            ' 383..386 become slots 182..185 (383 - 201 = 182).
                            Index = GetIndex - 10 - 191
                        ElseIf (GetIndex >= 413) And (GetIndex <= 433) Then
                            ' 413..433 become slots 186..206 (413 - 227 = 186).
                            Index = GetIndex - 227
                        ElseIf (GetIndex >= 460) And (GetIndex <= 476) Then
                            ' 460..476 become slots 207..223 (460 - 253 = 207).
                            Index = GetIndex - 253
                        ElseIf (GetIndex >= 503) And (GetIndex <= 507) Then
                            ' 503..507 become slots 224..228 (503 - 279 = 224).
                            Index = GetIndex - 26 - 253
                        ElseIf (GetIndex >= 518) And (GetIndex <= 522) Then
                            ' The input groups below start 15 apart (518, 533, 548 …) while the
                            ' subtracted amount grows by 10 each time. So only the first five
                            ' entries of each group get a slot, and each block of five follows the
                            ' previous one. Here 518..522 become 229..233.
                            Index = GetIndex - 10 - 26 - 253
                        ElseIf (GetIndex >= 533) And (GetIndex <= 537) Then
                            ' 533..537 become slots 234..238 (533 - 299 = 234).
                            Index = GetIndex - 20 - 26 - 253
                        ElseIf (GetIndex >= 548) And (GetIndex <= 552) Then
                            ' 548..552 become slots 239..243 (548 - 309 = 239).
                            Index = GetIndex - 30 - 26 - 253
                        ElseIf (GetIndex >= 563) And (GetIndex <= 567) Then
                            ' 563..567 become slots 244..248 (563 - 319 = 244).
                            Index = GetIndex - 40 - 26 - 253
                        ElseIf (GetIndex >= 578) And (GetIndex <= 582) Then
                            ' 578..582 become slots 249..253 (578 - 329 = 249).
                            Index = GetIndex - 50 - 26 - 253
                        ElseIf (GetIndex >= 593) And (GetIndex <= 597) Then
                            ' 593..597 become slots 254..258 (593 - 339 = 254), the last slot of
                            ' the main block.
                            Index = GetIndex - 60 - 26 - 253
                        Else
                            '不进行其余参数设置
                            GoTo labex
                        End If
                        ' This Select only replaces the plain number set above with a text label.
                        ' Any index or value it does not match keeps the plain number.
                        Select Case GetIndex
                            ' Only the values 0 and 1 become the disable/enable words. Any other
                            ' value keeps the plain number.
                            Case 287, 293, 297, 327, 331, 341, 348, 391, 421, 428, 431, 434, _
                            438, 471, 474, 477, 481
                                If IndataConfig(GetIndex) = 0 Then
                                    ' The empty string between the name and "=" adds nothing, so
                                    ' the stored line is just the name, "=" and the word.
                                    TempString = GetName(GetIndex) & "" & "=不使能"
                                ElseIf IndataConfig(GetIndex) = 1 Then
                                    TempString = GetName(GetIndex) & "" & "=使能"
                                End If
                            Case 285 '传感器单位
                                ' Index 285 is the first parameter of the 285..292 range, so its
                                ' unit text lands in slot 153, at the top of the packed block.
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Temperature_C(IndataConfig(GetIndex))
                            Case 286, 337, 380, 427, 470, 514, 529, 544, 589, 604     '动作
                                ' Of these indices, 286 lands in slot 154 (286 - 132), 427 in slot
                                ' 200 (427 - 227) and 470 in slot 217 (470 - 253). Each gets its
                                ' printed value from ParaSet.Action_C, with the raw number as the
                                ' argument.
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.Action_C(IndataConfig(GetIndex))
                            Case 336         '报警单位
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Pressure_C(IndataConfig(GetIndex))
                            Case 379
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.Percentage_C(IndataConfig(GetIndex))
                            Case 425, 468  '量程范围2
                                ' 425 is stored in slot 198 (425 - 227) and 468 in slot 215 (468 -
                                ' 253). So each sensor-type line sits directly above the line of
                                ' its paired value at 426 or 469.
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.SensorType_C(IndataConfig(GetIndex))
                            ' An empty case: 335 keeps the plain number set above.
                            Case 335
                            ' The paired values go to slots 199 and 216, right after their type
                            ' lines, because each range maps consecutive indices to consecutive
                            ' slots.
                            Case 426, 469
                                ' The unit of 426 and 469 depends on the sensor type stored one
                                ' index earlier (425 and 468). That pairing relies on the two
                                ' parameters being adjacent. Types 0 and 1 use the temperature
                                ' table, 2 uses pressure and 3 uses percentage. Any other type
                                ' leaves the plain number.
                                Select Case IndataConfig(GetIndex - 1)   '自定义电阻
                                    Case 0, 1
                                        TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Temperature_C(IndataConfig(GetIndex))
                                    Case 2
                                        TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Pressure_C(IndataConfig(GetIndex))
                                    Case 3
                                        TempString = GetName(GetIndex) & "" & "=" & ParaSet.Percentage_C(IndataConfig(GetIndex))
                                    Case Else

                                End Select

                            Case 511, 526, 541, 556, 571, 586, 601     '开关量输入
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Input_C(IndataConfig(GetIndex))
                            Case 512, 527, 542, 557, 587, 602
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.InputAv_C(IndataConfig(GetIndex))
                            Case 513, 528, 543, 588, 603
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.InputRanage_C(IndataConfig(GetIndex))
                            ' Listing these indices has no effect. They keep the plain number
                            ' exactly as an index missing from every case would.
                            Case 288, 289, 290, 291, 292, 294, 295, 296, 298, 299, 300, 301, 302, 303, _
                            304, 305, 306, 307, 308, 309, 310, 311, 312, 313, 314, 315, 316, 317, 318, _
                            319, 320, 321, 322, 323, 324, 325, 326, 328, 329, 330, 332, 333, 334, 338, _
                            339, 340, 342, 343, 344, 345, 346, 347, 349, 350, 351, 352, 353, 354, 355, _
                            356, 357, 358, 359, 360, 361, 362, 363, 364, 365, 366, 367, 368, 369, 370, _
                            371, 372, 373, 374, 375, 376, 377, 378, 381, 382, 383, 384, 385, 386, 387, _
                            388, 389, 390, 392, 393, 394, 395, 396, 397, 398, 399, 400, 401, 402, 403, _
                            404, 405, 406, 407, 408, 409, 410, 411, 412, 413, 414, 415, 416, 417, 418, _
                            419, 420, 422, 423, 424, 429, 430, 432, 433, 435, 436, 437, 439, 440, 441, _
                            442, 443, 444, 445, 446, 447, 448, 449, 450, 451, 452, 453, 454, 455, 456, _
                            457, 458, 459, 460, 461, 462, 463, 464, 465, 466, 467, 472, 473, 475, 476, _
                            478, 479, 480, 482, 483, 484, 485, 486, 487, 488, 489, 490, 491, 492, 493, _
                            494, 495, 496, 497, 498, 499, 500, 501, 502, 503, 504, 505, 506, 507, 508, _
                            509, 510, 515, 516, 517, 518, 519, 520, 521, 522, 523, 524, 525, 530, 531, _
                            532, 533, 534, 535, 536, 537, 538, 539, 540, 545, 546, 547, 548, 549, 550, _
                            551, 552, 553, 554, 555, 558, 559, 560, 561, 562, 563, 564, 565, 566, 567, _
                            568, 569, 570, 572, 573, 574, 575, 576, 577, 578, 579, 580, 581, 582, 583, _
                            584, 585, 590, 591, 592, 593, 594, 595, 596, 597, 598, 599, 600
                        End Select
                    Else
                        ' Below 284 the default line is the plain number. Only the basic block and
                        ' three single parameters get a slot; everything else skips to labex.
                        TempString = GetName(GetIndex) & "" & "=" & IndataConfig(GetIndex)
                        ' This test splits the lower indices into the basic block and the rest.
                        ' Indices 144..283 other than 151, 258 and 266 reach the final Else and
                        ' are skipped.
                        If (GetIndex <= 143) Then
                            ' Parameters 0..143 keep their own index as the slot, so the basic
                            ' block prints first and in read order.
                            Index = GetIndex '基本配置
                            ' This Select only swaps in text labels. Index is already fixed to
                            ' GetIndex, so a label never moves a line to another slot.
                            Select Case GetIndex
                                Case 0, 77
                                    ' Indices 0 and 77 share the MainsType_C lookup, so both lines
                                    ' show the same kind of label for their raw values.
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.MainsType_C(IndataConfig(GetIndex))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, _
                                95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    ' Thirty indices in this case list get the enable words. For
                                    ' example, a 1 stored at index 5 prints the name of 5 followed
                                    ' by the enable word, in slot 5.
                                    If IndataConfig(GetIndex) = 0 Then
                                        TempString = GetName(GetIndex) & "" & "=不使能"
                                    ElseIf IndataConfig(GetIndex) = 1 Then
                                        TempString = GetName(GetIndex) & "" & "=使能"
                                    End If
                                Case 44, 121, 129, 134
                                    ' 44, 121, 129 and 134 keep their own slot numbers, so their
                                    ' action labels print in read order within the basic block.
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.Action_C(IndataConfig(GetIndex))
                                Case 39
                                    ' Index 39 is the only basic parameter that takes its label
                                    ' from ParaSet.EngineType_C.
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.EngineType_C(IndataConfig(GetIndex))
                                Case 73
                                    ' Values 0..6 name the combination of frequency, speed and oil
                                    ' pressure. Any other value keeps the plain number.
                                    Select Case Val(IndataConfig(GetIndex))
                                        ' Val turns the stored value into a Double, so the seven
                                        ' cases compare numerically. A stored 7 matches none of
                                        ' them, and the plain line stays.
                                        Case 0
                                            TempString = GetName(GetIndex) & "" & "=发电频率"
                                        Case 1
                                            TempString = GetName(GetIndex) & "" & "=转速"
                                        Case 2
                                            TempString = GetName(GetIndex) & "" & "=发电频率+转速"
                                        Case 3
                                            TempString = GetName(GetIndex) & "" & "=机油压力"
                                        Case 4
                                            TempString = GetName(GetIndex) & "" & "=发电频率+机油压力"
                                        Case 5
                                            TempString = GetName(GetIndex) & "" & "=转速+机油压力"
                                        Case 6
                                            TempString = GetName(GetIndex) & "" & "=发电频率+转速+机油压力"
                                    End Select
                                Case 142         '上电模块
                                    ' Index 142 keeps slot 142 and takes its label from
                                    ' ParaSet.ShangDianModule_C.
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.ShangDianModule_C(IndataConfig(GetIndex))
                                Case 144
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.Language_C(IndataConfig(GetIndex))
                                ' As in the upper section, listing these basic indices changes
                                ' nothing. They keep the plain "name=value" line already in
                                ' TempString.
                                Case 1, 2, 3, 4, 6, 7, 9, 10, 11, 13, 14, 15, 17, 18, 19, 21, 22, 23, 26, _
                                27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 40, 41, 42, 43, 46, 47, 49, 50, _
                                52, 53, 54, 56, 57, 58, 59, 61, 62, 63, 65, 66, 67, 69, 70, 71, 72, 74, 75, 76, _
                                78, 79, 80, 81, 82, 84, 85, 87, 88, 90, 91, 93, 94, 96, 97, 99, 100, 101, 103, 104, _
                                105, 107, 108, 109, 111, 112, 113, 116, 117, 118, 120, 122, 123, 124, 126, 127, 128, _
                                131, 132, 133, 135, 136, 137, 138, 141, 143
                            End Select
                        ElseIf GetIndex = 151 Or GetIndex = 258 Or GetIndex = 266 Then
                            ' These three single parameters go into slots 144, 145 and 146,
                            ' directly after the basic block: 151 - 7 = 144, 258 - 113 = 145, 266
                            ' - 120 = 146.
                            Select Case GetIndex
                                Case 151
                                    ' Slot 144 is the first free slot after the basic block
                                    ' 0..143, so the block and this parameter print without a gap.
                                    Index = GetIndex - 7
                                Case 258
                                    Index = GetIndex - 113
                                Case 266
                                    Index = GetIndex - 7 - 113
                            End Select
                            ' These three print the enable words only for 0 and 1. Any other value
                            ' leaves the plain number built before the If chain.
                            If IndataConfig(GetIndex) = 0 Then
                                TempString = GetName(GetIndex) & "" & "=不使能"
                            ElseIf IndataConfig(GetIndex) = 1 Then
                                TempString = GetName(GetIndex) & "" & "=使能"
                            End If
                        ElseIf GetIndex >= 706 And GetIndex <= 695 Then
                            Index = GetIndex - 84 - 60 - 26 - 253
                            '传感器后只有继电器输出需要选择
                            Select Case GetIndex
                                Case 684, 686, 688, 690, 692, 694
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.OutputAv_C(IndataConfig(GetIndex))
                                Case 685, 687, 689, 691, 693, 695
                                    TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Output_C(IndataConfig(GetIndex))
                            End Select
                        Else
                            ' For example, index 200 lies between the basic block and the three
                            ' single parameters, so it jumps to labex and leaves no line.
                            GoTo labex
                        End If
                    End If
                    ' The jumps to labex skip this store, so a skipped parameter leaves its slot
                    ' as Nothing, and Nothing slots are not printed.
                    GetMystring(Index) = TempString '数组名GetMystring，数组下标Index
' labex marks the Next itself, so a jump here moves straight on to the next index without storing
' anything.
labex:          Next
            ElseIf InitValue(1) = 2 Then
                ' The Traditional Chinese header differs from the Simplified one only in its label
                ' text. Like it, the header is written before any slot line.
                Print(FileNew, "控制器型號=" & InitValue(0) & vbNewLine)
                ' This branch uses the same index-to-slot layout as the Simplified Chinese loop. A
                ' change to a range or an offset has to be made in all three language loops, or
                ' the printouts will differ between languages.
                For GetIndex = 0 To 694
                    ' Indices from 284 up follow the packed-slot path, exactly as in the
                    ' Simplified loop.
                    If (GetIndex >= 284) And (GetIndex < 706) Then
                        ' Same threshold as the other loops: only values above 32768 pass through
                        ' Cint16.
                        If IndataConfig(GetIndex) > 32768 Then
                            TempString = GetName(GetIndex) & "=" & Cint16(IndataConfig(GetIndex))
                        Else
                            TempString = GetName(GetIndex) & "=" & IndataConfig(GetIndex)
                        End If
                        '参数设置1
                        If (GetIndex >= 284) And (GetIndex <= 281) Then
                            Index = GetIndex - 129
                        ElseIf (GetIndex >= 285) And (GetIndex <= 292) Then
                            ' For example, 290 gives slot 158 (290 - 132).
                            Index = GetIndex - 132
                        ElseIf (GetIndex >= 319) And (GetIndex <= 329) Then
                            ' For example, 325 gives slot 167 (325 - 158).
                            Index = GetIndex - 26 - 132
                        ElseIf (GetIndex >= 333) And (GetIndex <= 335) Then
                            ' For example, 334 gives slot 173 (334 - 161).
                            Index = GetIndex - 3 - 26 - 132
                        ElseIf (GetIndex >= 340) And (GetIndex <= 343) Then
                            ' For example, 342 gives slot 177 (342 - 165).
                            Index = GetIndex - 4 - 3 - 132 - 26
                        ElseIf (GetIndex >= 370) And (GetIndex <= 372) Then
                            ' For example, 371 gives slot 180 (371 - 191).
                            Index = GetIndex - 191
                        ElseIf (GetIndex >= 383) And (GetIndex <= 386) Then
                            ' For example, 385 gives slot 184 (385 - 201).
                            Index = GetIndex - 10 - 191
                        ElseIf (GetIndex >= 413) And (GetIndex <= 433) Then
                            ' For example, 420 gives slot 193 (420 - 227).
                            Index = GetIndex - 227
                        ElseIf (GetIndex >= 460) And (GetIndex <= 476) Then
                            ' For example, 465 gives slot 212 (465 - 253).
                            Index = GetIndex - 253
                        ElseIf (GetIndex >= 503) And (GetIndex <= 507) Then
                            ' For example, 505 gives slot 226 (505 - 279).
                            Index = GetIndex - 26 - 253
                        ElseIf (GetIndex >= 518) And (GetIndex <= 522) Then
                            ' For example, 520 gives slot 231 (520 - 289).
                            Index = GetIndex - 10 - 26 - 253
                        ElseIf (GetIndex >= 533) And (GetIndex <= 537) Then
                            ' For example, 535 gives slot 236 (535 - 299).
                            Index = GetIndex - 20 - 26 - 253
                        ElseIf (GetIndex >= 548) And (GetIndex <= 552) Then
                            ' For example, 550 gives slot 241 (550 - 309).
                            Index = GetIndex - 30 - 26 - 253
                        ElseIf (GetIndex >= 563) And (GetIndex <= 567) Then
                            ' For example, 565 gives slot 246 (565 - 319).
                            Index = GetIndex - 40 - 26 - 253
                        ElseIf (GetIndex >= 578) And (GetIndex <= 582) Then
                            ' For example, 580 gives slot 251 (580 - 329).
                            Index = GetIndex - 50 - 26 - 253
                        ElseIf (GetIndex >= 593) And (GetIndex <= 597) Then
                            ' For example, 597 gives slot 258 (597 - 339), the same top slot as in
                            ' the Simplified loop.
                            Index = GetIndex - 60 - 26 - 253
                        Else
                            '不进行其余参数设置
                            GoTo labex1
                        End If
                        ' The label lookups in this Select use the _TW tables and functions, so
                        ' only the value text changes language. The slot numbers match the
                        ' Simplified loop.
                        Select Case GetIndex
                            Case 287, 293, 297, 327, 331, 341, 348, 391, 421, 428, 431, 434, _
                            438, 471, 474, 477, 481
                                If IndataConfig(GetIndex) = 0 Then
                                    ' The enable words here are the same literals as in the
                                    ' Simplified loop.
                                    TempString = GetName(GetIndex) & "" & "=不使能"
                                ElseIf IndataConfig(GetIndex) = 1 Then
                                    TempString = GetName(GetIndex) & "" & "=使能"
                                End If
                            Case 285 '传感器单位
                                ' The unit for 285 comes from ConfigControl.Temperature_TW, with
                                ' the raw value as the argument.
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Temperature_TW(IndataConfig(GetIndex))
                            Case 286, 337, 380, 427, 470, 514, 529, 544, 589, 604     '动作
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.Action_TW(IndataConfig(GetIndex))
                            Case 336         '报警单位
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Pressure_TW(IndataConfig(GetIndex))
                            Case 379
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.Percentage_TW(IndataConfig(GetIndex))
                            Case 425, 468  '量程范围2
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.SensorType_TW(IndataConfig(GetIndex))
                            Case 335
                            Case 426, 469
                                ' The type stored one index earlier picks the _TW table, in the
                                ' same way as in the Simplified loop.
                                Select Case IndataConfig(GetIndex - 1)   '自定义电阻
                                    Case 0, 1
                                        TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Temperature_TW(IndataConfig(GetIndex))
                                    Case 2
                                        TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Pressure_TW(IndataConfig(GetIndex))
                                    Case 3
                                        TempString = GetName(GetIndex) & "" & "=" & ParaSet.Percentage_TW(IndataConfig(GetIndex))
                                    Case Else

                                End Select

                            Case 511, 526, 541, 556, 571, 586, 601     '开关量输入
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Input_TW(IndataConfig(GetIndex))
                            Case 512, 527, 542, 557, 587, 602
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.InputAv_TW(IndataConfig(GetIndex))
                            Case 513, 528, 543, 588, 603
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.InputRanage_TW(IndataConfig(GetIndex))
                            Case 288, 289, 290, 291, 292, 294, 295, 296, 298, 299, 300, 301, 302, 303, _
                            304, 305, 306, 307, 308, 309, 310, 311, 312, 313, 314, 315, 316, 317, 318, _
                            319, 320, 321, 322, 323, 324, 325, 326, 328, 329, 330, 332, 333, 334, 338, _
                            339, 340, 342, 343, 344, 345, 346, 347, 349, 350, 351, 352, 353, 354, 355, _
                            356, 357, 358, 359, 360, 361, 362, 363, 364, 365, 366, 367, 368, 369, 370, _
                            371, 372, 373, 374, 375, 376, 377, 378, 381, 382, 383, 384, 385, 386, 387, _
                            388, 389, 390, 392, 393, 394, 395, 396, 397, 398, 399, 400, 401, 402, 403, _
                            404, 405, 406, 407, 408, 409, 410, 411, 412, 413, 414, 415, 416, 417, 418, _
                            419, 420, 422, 423, 424, 429, 430, 432, 433, 435, 436, 437, 439, 440, 441, _
                            442, 443, 444, 445, 446, 447, 448, 449, 450, 451, 452, 453, 454, 455, 456, _
                            457, 458, 459, 460, 461, 462, 463, 464, 465, 466, 467, 472, 473, 475, 476, _
                            478, 479, 480, 482, 483, 484, 485, 486, 487, 488, 489, 490, 491, 492, 493, _
                            494, 495, 496, 497, 498, 499, 500, 501, 502, 503, 504, 505, 506, 507, 508, _
                            509, 510, 515, 516, 517, 518, 519, 520, 521, 522, 523, 524, 525, 530, 531, _
                            532, 533, 534, 535, 536, 537, 538, 539, 540, 545, 546, 547, 548, 549, 550, _
                            551, 552, 553, 554, 555, 558, 559, 560, 561, 562, 563, 564, 565, 566, 567, _
                            568, 569, 570, 572, 573, 574, 575, 576, 577, 578, 579, 580, 581, 582, 583, _
                            584, 585, 590, 591, 592, 593, 594, 595, 596, 597, 598, 599, 600
                        End Select

                    Else
                        ' Below 284 the plain number is built first, as in the other loops, so a
                        ' basic index with no label case prints its raw value.
                        TempString = GetName(GetIndex) & "" & "=" & IndataConfig(GetIndex)
                        If (GetIndex <= 143) Then
                            ' Basic indices keep their own slot here too, which keeps the
                            ' Traditional printout in the same order as the other two.
                            Index = GetIndex '基本配置
                            Select Case GetIndex
                                Case 0, 77
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.MainsType_E(IndataConfig(GetIndex))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, _
                                95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If IndataConfig(GetIndex) = 0 Then
                                        TempString = GetName(GetIndex) & "" & "=不使能"
                                    ElseIf IndataConfig(GetIndex) = 1 Then
                                        TempString = GetName(GetIndex) & "" & "=使能"
                                    End If
                                Case 44, 121, 129, 134
                                    ' The action and engine-type labels in this branch come from
                                    ' the _TW lookups.
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.Action_TW(IndataConfig(GetIndex))
                                Case 39
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.EngineType_TW(IndataConfig(GetIndex))
                                Case 73
                                    ' Val again makes the comparison numeric. Values outside 0..6
                                    ' keep the plain number.
                                    Select Case Val(IndataConfig(GetIndex))
                                        Case 0
                                            TempString = GetName(GetIndex) & "" & "=發電頻率"
                                        Case 1
                                            TempString = GetName(GetIndex) & "" & "=轉速"
                                        Case 2
                                            TempString = GetName(GetIndex) & "" & "=發電頻率+轉速"
                                        Case 3
                                            TempString = GetName(GetIndex) & "" & "=機油壓力"
                                        Case 4
                                            TempString = GetName(GetIndex) & "" & "=發電頻率+機油壓力"
                                        Case 5
                                            TempString = GetName(GetIndex) & "" & "=轉速+機油壓力"
                                        Case 6
                                            TempString = GetName(GetIndex) & "" & "=發電頻率+轉速+機油壓力"
                                    End Select
                                Case 142         '上电模块
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.ShangDianModule_TW(IndataConfig(GetIndex))
                                Case 144
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.Language_TW(IndataConfig(GetIndex))
                                Case 1, 2, 3, 4, 6, 7, 9, 10, 11, 13, 14, 15, 17, 18, 19, 21, 22, 23, 26, _
                                27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 40, 41, 42, 43, 46, 47, 49, 50, _
                                52, 53, 54, 56, 57, 58, 59, 61, 62, 63, 65, 66, 67, 69, 70, 71, 72, 74, 75, 76, _
                                78, 79, 80, 81, 82, 84, 85, 87, 88, 90, 91, 93, 94, 96, 97, 99, 100, 101, 103, 104, _
                                105, 107, 108, 109, 111, 112, 113, 116, 117, 118, 120, 122, 123, 124, 126, 127, 128, _
                                131, 132, 133, 135, 136, 137, 138, 141, 143
                            End Select
                        ElseIf GetIndex = 151 Or GetIndex = 258 Or GetIndex = 266 Then
                            Select Case GetIndex
                                Case 151
                                    ' 151 - 7 gives slot 144, the same slot as in the other loops.
                                    Index = GetIndex - 7
                                Case 258
                                    Index = GetIndex - 113
                                Case 266
                                    Index = GetIndex - 7 - 113
                            End Select
                            If IndataConfig(GetIndex) = 0 Then
                                TempString = GetName(GetIndex) & "" & "=不使能"
                            ElseIf IndataConfig(GetIndex) = 1 Then
                                TempString = GetName(GetIndex) & "" & "=使能"
                            End If
                        ElseIf GetIndex >= 706 And GetIndex <= 695 Then
                            Index = GetIndex - 84 - 60 - 26 - 253
                            '传感器后只有继电器输出需要选择
                            Select Case GetIndex
                                Case 684, 686, 688, 690, 692, 694
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.OutputAv_TW(IndataConfig(GetIndex))
                                Case 685, 687, 689, 691, 693, 695
                                    TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Output_TW(IndataConfig(GetIndex))
                            End Select
                        Else
                            GoTo labex1
                        End If
                    End If
                    GetMystring(Index) = TempString '数组名GetMystring，数组下标Index
' labex1 is this loop's own label. Each language loop needs a distinct label name, because labels
' must be unique within one method.
labex1:         Next

            Else
                ' Any language value other than 0 and 2 ends up here, so an unexpected value still
                ' produces an English printout.
                Print(FileNew, "Controller Type=" & InitValue(0) & vbNewLine)
                ' This branch uses the same index-to-slot layout as the two Chinese loops; keep
                ' the ranges and offsets in step with them.
                For GetIndex = 0 To 694
                    If (GetIndex >= 284) And (GetIndex < 706) Then
                        If IndataConfig(GetIndex) > 32768 Then
                            TempString = GetName(GetIndex) & "=" & Cint16(IndataConfig(GetIndex))
                        Else
                            TempString = GetName(GetIndex) & "=" & IndataConfig(GetIndex)
                        End If
                        '参数设置1
                        If (GetIndex >= 284) And (GetIndex <= 281) Then
                            Index = GetIndex - 129
                        ElseIf (GetIndex >= 285) And (GetIndex <= 292) Then
                            ' For example, 292, the last index of its range, gives slot 160 (292 -
                            ' 132), just before 319 takes slot 161.
                            Index = GetIndex - 132
                        ElseIf (GetIndex >= 319) And (GetIndex <= 329) Then
                            Index = GetIndex - 26 - 132
                        ElseIf (GetIndex >= 333) And (GetIndex <= 335) Then
                            Index = GetIndex - 3 - 26 - 132
                        ElseIf (GetIndex >= 340) And (GetIndex <= 343) Then
                            Index = GetIndex - 4 - 3 - 132 - 26
                        ElseIf (GetIndex >= 370) And (GetIndex <= 372) Then
                            Index = GetIndex - 191
                        ElseIf (GetIndex >= 383) And (GetIndex <= 386) Then
                            Index = GetIndex - 10 - 191
                        ElseIf (GetIndex >= 413) And (GetIndex <= 433) Then
                            ' For example, 433, the last index of its range, gives slot 206, and
                            ' 460 follows in slot 207.
                            Index = GetIndex - 227
                        ElseIf (GetIndex >= 460) And (GetIndex <= 476) Then
                            Index = GetIndex - 253
                        ElseIf (GetIndex >= 503) And (GetIndex <= 507) Then
                            Index = GetIndex - 26 - 253
                        ElseIf (GetIndex >= 518) And (GetIndex <= 522) Then
                            Index = GetIndex - 10 - 26 - 253
                        ElseIf (GetIndex >= 533) And (GetIndex <= 537) Then
                            Index = GetIndex - 20 - 26 - 253
                        ElseIf (GetIndex >= 548) And (GetIndex <= 552) Then
                            Index = GetIndex - 30 - 26 - 253
                        ElseIf (GetIndex >= 563) And (GetIndex <= 567) Then
                            Index = GetIndex - 40 - 26 - 253
                        ElseIf (GetIndex >= 578) And (GetIndex <= 582) Then
                            Index = GetIndex - 50 - 26 - 253
                        ElseIf (GetIndex >= 593) And (GetIndex <= 597) Then
                            ' 597 is the highest index that gets a slot, in slot 258. So the
                            ' packed block fills slots 153 to 258 with no gaps, while slots
                            ' 147..152 are never filled by any loop.
                            Index = GetIndex - 60 - 26 - 253
                        Else
                            '不进行其余参数设置
                            GoTo labex2
                        End If
                        ' English labels come from the _E tables, and the enable words in this
                        ' loop are plain English literals.
                        Select Case GetIndex
                            Case 287, 293, 297, 327, 331, 341, 348, 391, 421, 428, 431, 434, _
                            438, 471, 474, 477, 481
                                If IndataConfig(GetIndex) = 0 Then
                                    TempString = GetName(GetIndex) & "" & "=Disable"
                                ElseIf IndataConfig(GetIndex) = 1 Then
                                    TempString = GetName(GetIndex) & "" & "=Enable"
                                End If
                            Case 285 '传感器单位
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Temperature_E(IndataConfig(GetIndex))
                            Case 286, 337, 380, 427, 470, 514, 529, 544, 589, 604     '动作
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.Action_E(IndataConfig(GetIndex))
                            Case 336         '报警单位
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Pressure_E(IndataConfig(GetIndex))
                            Case 379
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.Percentage_E(IndataConfig(GetIndex))
                            Case 425, 468  '量程范围2
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.SensorType_E(IndataConfig(GetIndex))
                            Case 335
                            Case 426, 469
                                Select Case IndataConfig(GetIndex - 1)   '自定义电阻
                                    Case 0, 1
                                        TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Temperature_E(IndataConfig(GetIndex))
                                    Case 2
                                        TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Pressure_E(IndataConfig(GetIndex))
                                    Case 3
                                        TempString = GetName(GetIndex) & "" & "=" & ParaSet.Percentage_E(IndataConfig(GetIndex))
                                    Case Else

                                End Select

                            Case 511, 526, 541, 556, 571, 586, 601     '开关量输入
                                TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Input_E(IndataConfig(GetIndex))
                            Case 512, 527, 542, 557, 587, 602
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.InputAv_E(IndataConfig(GetIndex))
                            Case 513, 528, 543, 588, 603
                                TempString = GetName(GetIndex) & "" & "=" & ParaSet.InputRanage_E(IndataConfig(GetIndex))
                            Case 288, 289, 290, 291, 292, 294, 295, 296, 298, 299, 300, 301, 302, 303, _
                            304, 305, 306, 307, 308, 309, 310, 311, 312, 313, 314, 315, 316, 317, 318, _
                            319, 320, 321, 322, 323, 324, 325, 326, 328, 329, 330, 332, 333, 334, 338, _
                            339, 340, 342, 343, 344, 345, 346, 347, 349, 350, 351, 352, 353, 354, 355, _
                            356, 357, 358, 359, 360, 361, 362, 363, 364, 365, 366, 367, 368, 369, 370, _
                            371, 372, 373, 374, 375, 376, 377, 378, 381, 382, 383, 384, 385, 386, 387, _
                            388, 389, 390, 392, 393, 394, 395, 396, 397, 398, 399, 400, 401, 402, 403, _
                            404, 405, 406, 407, 408, 409, 410, 411, 412, 413, 414, 415, 416, 417, 418, _
                            419, 420, 422, 423, 424, 429, 430, 432, 433, 435, 436, 437, 439, 440, 441, _
                            442, 443, 444, 445, 446, 447, 448, 449, 450, 451, 452, 453, 454, 455, 456, _
                            457, 458, 459, 460, 461, 462, 463, 464, 465, 466, 467, 472, 473, 475, 476, _
                            478, 479, 480, 482, 483, 484, 485, 486, 487, 488, 489, 490, 491, 492, 493, _
                            494, 495, 496, 497, 498, 499, 500, 501, 502, 503, 504, 505, 506, 507, 508, _
                            509, 510, 515, 516, 517, 518, 519, 520, 521, 522, 523, 524, 525, 530, 531, _
                            532, 533, 534, 535, 536, 537, 538, 539, 540, 545, 546, 547, 548, 549, 550, _
                            551, 552, 553, 554, 555, 558, 559, 560, 561, 562, 563, 564, 565, 566, 567, _
                            568, 569, 570, 572, 573, 574, 575, 576, 577, 578, 579, 580, 581, 582, 583, _
                            584, 585, 590, 591, 592, 593, 594, 595, 596, 597, 598, 599, 600
                        End Select

                    Else
                        TempString = GetName(GetIndex) & "" & "=" & IndataConfig(GetIndex)
                        If (GetIndex <= 143) Then
                            Index = GetIndex '基本配置
                            Select Case GetIndex
                                Case 0, 77
                                    ' Indices 0 and 77 use MainsType_E here.
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.MainsType_E(IndataConfig(GetIndex))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, _
                                95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If IndataConfig(GetIndex) = 0 Then
                                        TempString = GetName(GetIndex) & "" & "=Disable"
                                    ElseIf IndataConfig(GetIndex) = 1 Then
                                        TempString = GetName(GetIndex) & "" & "=Enable"
                                    End If
                                Case 44, 121, 129, 134
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.Action_E(IndataConfig(GetIndex))
                                Case 39
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.EngineType_E(IndataConfig(GetIndex))
                                Case 73
                                    ' For some values, the English combination labels list the
                                    ' parts in a different order from the Chinese ones. For
                                    ' example, value 2 reads "Speed+Frequency".
                                    Select Case Val(IndataConfig(GetIndex))
                                        Case 0
                                            TempString = GetName(GetIndex) & "" & "=Frequency"
                                        Case 1
                                            TempString = GetName(GetIndex) & "" & "=Speed"
                                        Case 2
                                            TempString = GetName(GetIndex) & "" & "=Speed+Frequency"
                                        Case 3
                                            TempString = GetName(GetIndex) & "" & "=Oil Pressure"
                                        Case 4
                                            TempString = GetName(GetIndex) & "" & "=OP+Frequency"
                                        Case 5
                                            TempString = GetName(GetIndex) & "" & "=OP+Speed"
                                        Case 6
                                            TempString = GetName(GetIndex) & "" & "=OP+Speed+Frequency"
                                    End Select
                                Case 142         '上电模块
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.ShangDianModule_E(IndataConfig(GetIndex))
                                Case 144
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.Language_E(IndataConfig(GetIndex))
                                Case 1, 2, 3, 4, 6, 7, 9, 10, 11, 13, 14, 15, 17, 18, 19, 21, 22, 23, 26, _
                                27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 40, 41, 42, 43, 46, 47, 49, 50, _
                                52, 53, 54, 56, 57, 58, 59, 61, 62, 63, 65, 66, 67, 69, 70, 71, 72, 74, 75, 76, _
                                78, 79, 80, 81, 82, 84, 85, 87, 88, 90, 91, 93, 94, 96, 97, 99, 100, 101, 103, 104, _
                                105, 107, 108, 109, 111, 112, 113, 116, 117, 118, 120, 122, 123, 124, 126, 127, 128, _
                                131, 132, 133, 135, 136, 137, 138, 141, 143
                            End Select
                        ElseIf GetIndex = 151 Or GetIndex = 258 Or GetIndex = 266 Then
                            Select Case GetIndex
                                Case 151
                                    ' Slots 144, 145 and 146 come out the same in all three loops.
                                    Index = GetIndex - 7
                                Case 258
                                    Index = GetIndex - 113
                                Case 266
                                    Index = GetIndex - 7 - 113
                            End Select
                            If IndataConfig(GetIndex) = 0 Then
                                TempString = GetName(GetIndex) & "" & "=Disable"
                            ElseIf IndataConfig(GetIndex) = 1 Then
                                TempString = GetName(GetIndex) & "" & "=Enable"
                            End If
                        ElseIf GetIndex >= 706 And GetIndex <= 695 Then
                            Index = GetIndex - 84 - 60 - 26 - 253
                            '传感器后只有继电器输出需要选择
                            Select Case GetIndex
                                Case 684, 686, 688, 690, 692, 694
                                    TempString = GetName(GetIndex) & "" & "=" & ParaSet.OutputAv_E(IndataConfig(GetIndex))
                                Case 685, 687, 689, 691, 693, 695
                                    TempString = GetName(GetIndex) & "" & "=" & ConfigControl.Output_E(IndataConfig(GetIndex))
                            End Select
                        Else
                            GoTo labex2
                        End If
                    End If
                    GetMystring(Index) = TempString '数组名GetMystring，数组下标Index
' labex2 ends the English loop. Once any of the three loops finishes, GetMystring holds lines only
' in slots 0..146 and 153..258.
labex2:         Next
            End If

            '如果是HGM9520或者9510，同步器打印
            If (InitValue(0) = "HGM9510") Or (InitValue(0) = "HGM9520") Or (InitValue(0) = "HGM9560") _
                 Or (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") Then
                ' j starts one below 500 and is incremented before each store. So the first kept
                ' parameter of this block lands in slot 500, directly after the main slots.
                Dim j As Long = 499
                Dim newIndex As Long = GetMystring.GetUpperBound(0)
                ' Preserve keeps every line stored so far; only the new upper bound is added.
                ReDim Preserve GetMystring(646)
                ' TempString is reset here. Each kept index sets it again before the store, so the
                ' reset value never reaches the array.
                TempString = Nothing
                ' The range 922..1092 is scanned inclusive. The condition below keeps 922..963 and
                ' 988..1092 and skips 964..987.
                For GetIndex = 922 To 1092
                    '20100329整理参数
                    If (GetIndex >= 922 And GetIndex < 964) Or (GetIndex >= 988) Then
                        ' j counts only kept indices. The 42 indices 922..963 take slots 500..541,
                        ' then 988 takes slot 542, and so on up to 1092 in slot 646, which is
                        ' exactly the new upper bound.
                        j = j + 1
                        ' Same rule as the main loops: a value above 32768 is passed to Cint16
                        ' first.
                        If IndataConfig(GetIndex) > 32768 Then
                            TempString = GetName(GetIndex) & "=" & Cint16(IndataConfig(GetIndex))
                        Else
                            TempString = GetName(GetIndex) & "=" & IndataConfig(GetIndex)
                        End If
                        ' Each case below checks InitValue(1) again, because this block is shared
                        ' by all three languages.
                        Select Case GetIndex
                            Case 922 '开关量输入动作 第2列
                                If InitValue(1) = 0 Then
                                    ' Only index 922 uses the AlarmAction lookups. The language
                                    ' value picks the _C, _TW or _E one.
                                    TempString = GetName(GetIndex) & "=" & ParaSet.AlarmAction_C(IndataConfig(GetIndex))
                                ElseIf InitValue(1) = 2 Then
                                    TempString = GetName(GetIndex) & "=" & ParaSet.AlarmAction_TW(IndataConfig(GetIndex))
                                Else
                                    TempString = GetName(GetIndex) & "=" & ParaSet.AlarmAction_E(IndataConfig(GetIndex))
                                End If
                            Case 953, 958, 963, 1033, 1038, 1044, 1055
                                If InitValue(1) = 0 Then
                                    ' These indices share the Action lookups with the main loops,
                                    ' so an action code prints the same text in both places. For
                                    ' example, 953 is the 32nd kept index and lands in slot 531.
                                    TempString = GetName(GetIndex) & "=" & ParaSet.Action_C(IndataConfig(GetIndex))
                                ElseIf InitValue(1) = 2 Then
                                    TempString = GetName(GetIndex) & "=" & ParaSet.Action_TW(IndataConfig(GetIndex))
                                Else
                                    TempString = GetName(GetIndex) & "=" & ParaSet.Action_E(IndataConfig(GetIndex))
                                End If
                            ' IIf treats every nonzero value as enabled. In the main loops, only a
                            ' value of exactly 1 is.
                            Case 923, 926, 929, 932, 935, 938, 949, 954, 959, 1029
                                If InitValue(1) = 0 Then
                                    ' The Simplified and Traditional branches use identical words
                                    ' here, so both languages print the same text for these
                                    ' indices.
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "不使能", "使能")
                                ElseIf InitValue(1) = 2 Then
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "不使能", "使能")
                                Else
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "Disable", "Enable")
                                End If
                            Case 994
                                If InitValue(1) = 0 Then
                                    ' Index 994 maps zero to the first text and any other value to
                                    ' the second. There is no plain-number fallback.
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "内部继电器", "内部模拟量")
                                ElseIf InitValue(1) = 2 Then
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "內部繼電器", "內部模擬量")
                                Else
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "Internal relays", "Internal analogue")
                                End If
                            Case 1002
                                If InitValue(1) = 0 Then
                                    ' This Select has three named values, and its Case Else also
                                    ' assigns. So the plain number built above never survives for
                                    ' index 1002.
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=无"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=内部继电器"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=内部模拟量"
                                        ' An unknown value prints the name followed by an empty
                                        ' value after "=".
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=無"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=內部繼電器"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=內部模擬量"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=None"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=Internal relays"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=Internal analogue"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                End If
                            Case 1026
                                If InitValue(1) = 0 Then
                                    ' 1026 and 1027 use the same three-way pattern and differ only
                                    ' in the label for value 1.
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=无"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=调整额定频率"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=调整中心点"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=無"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=調整額定頻率"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=調整中心點"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=None"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=Adjust to nominal frequency"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=Adjust centre point"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                End If
                            Case 1027
                                If InitValue(1) = 0 Then
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=无"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=调整额定电压"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=调整中心点"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=無"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=調整額定電壓"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=調整中心點"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=None"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=Adjust to nominal voltage"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=Adjust centre point"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                End If
                            Case 1034
                                If InitValue(1) = 0 Then
                                    ' 1034 is two-way: zero gives the first text and any other
                                    ' value the second.
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "全部开机", "按需求开机")
                                ElseIf InitValue(1) = 2 Then
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "全部開機", "按需求開機")
                                Else
                                    TempString = GetName(GetIndex) & "=" & IIf(IndataConfig(GetIndex) = 0, "Start all sets initially", "Start sets as load requires")
                                End If
                            Case 1039
                                If InitValue(1) = 0 Then
                                    ' Kept indices with no case in this Select, such as 925, keep
                                    ' the plain number built before it.
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=发电控制模式"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=市电控制模式"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=负载接收模式"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=發電控制模式"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=市電控制模式"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=負載接收模式"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(GetIndex)
                                        Case 0
                                            TempString = GetName(GetIndex) & "=Bus"
                                        Case 1
                                            TempString = GetName(GetIndex) & "=Mains"
                                        Case 2
                                            TempString = GetName(GetIndex) & "=Takeover"
                                        Case Else
                                            TempString = GetName(GetIndex) & "="
                                    End Select
                                End If
                        End Select
                        ' The slot comes from the counter j, not from GetIndex, so these lines
                        ' print in read order after the main block.
                        GetMystring(j) = TempString
                    End If
                Next
            End If

            ' For these two models, seven fixed lines fill slots 500..506.
            If (InitValue(0) = "HGM9610") Or (InitValue(0) = "HGM9620") Then

                Dim newIndex As Long = GetMystring.GetUpperBound(0)
                ' The new upper bound 507 leaves slot 507 as Nothing, so it is never printed.
                ReDim Preserve GetMystring(507)
                ' The two model lists share no name, so at most one of the extra blocks runs, and
                ' the slots from 500 up belong to that block alone.
                TempString = Nothing
                ' The synchroniser block repeats the language test in each case. This block tests
                ' the language once and fills all seven slots in each branch.
                If InitValue(1) = 0 Then
                    ' IIf prints the enable word for any nonzero value at 964.
                    GetMystring(500) = "网络使能=" & IIf(IndataConfig(964) = 0, "不使能", "使能")
                    ' Each address is printed as four decimal numbers taken from four consecutive
                    ' config entries and joined with dots.
                    GetMystring(501) = "模块MAC地址 =" & IndataConfig(965) & "." & IndataConfig(966) & "." & _
                        IndataConfig(967) & "." & IndataConfig(968)
                    ' Entries 969 and 970 lie between the MAC and IP groups and are not printed.
                    GetMystring(502) = "模块ip地址 =" & IndataConfig(971) & "." & IndataConfig(972) & "." & _
                        IndataConfig(973) & "." & IndataConfig(974)
                    GetMystring(503) = "子网掩码 =" & IndataConfig(975) & "." & IndataConfig(976) & "." & _
                        IndataConfig(977) & "." & IndataConfig(978)
                    GetMystring(504) = "网关地址 =" & IndataConfig(979) & "." & IndataConfig(980) & "." & _
                        IndataConfig(981) & "." & IndataConfig(982)

                    GetMystring(505) = "DNS地址 =" & IndataConfig(983) & "." & IndataConfig(984) & "." & _
                        IndataConfig(985) & "." & IndataConfig(986)
                    ' Index 987 is the last entry this block reads.
                    GetMystring(506) = "SD卡使能=" & IIf(IndataConfig(987) = 0, "不使能", "使能")
                ElseIf InitValue(1) = 2 Then
                    GetMystring(500) = "網絡使能=" & IIf(IndataConfig(964) = 0, "不使能", "使能")
                    GetMystring(501) = "模塊MAC地址 =" & IndataConfig(965) & "." & IndataConfig(966) & "." & _
                        IndataConfig(967) & "." & IndataConfig(968)
                    GetMystring(502) = "模塊ip地址 =" & IndataConfig(971) & "." & IndataConfig(972) & "." & _
                        IndataConfig(973) & "." & IndataConfig(974)
                    GetMystring(503) = "子網掩碼 =" & IndataConfig(975) & "." & IndataConfig(976) & "." & _
                        IndataConfig(977) & "." & IndataConfig(978)
                    GetMystring(504) = "網關地址 =" & IndataConfig(979) & "." & IndataConfig(980) & "." & _
                        IndataConfig(981) & "." & IndataConfig(982)

                    GetMystring(505) = "DNS地址 =" & IndataConfig(983) & "." & IndataConfig(984) & "." & _
                        IndataConfig(985) & "." & IndataConfig(986)
                    GetMystring(506) = "SD卡使能=" & IIf(IndataConfig(987) = 0, "不使能", "使能")
                Else
                    GetMystring(500) = "Network=" & IIf(IndataConfig(964) = 0, "Disable", "Enable")
                    GetMystring(501) = "MAC =" & IndataConfig(965) & "." & IndataConfig(966) & "." & _
                        IndataConfig(967) & "." & IndataConfig(968)
                    GetMystring(502) = "IP Address =" & IndataConfig(971) & "." & IndataConfig(972) & "." & _
                        IndataConfig(973) & "." & IndataConfig(974)
                    GetMystring(503) = "Subnet mask =" & IndataConfig(975) & "." & IndataConfig(976) & "." & _
                        IndataConfig(977) & "." & IndataConfig(978)
                    GetMystring(504) = "Gateway =" & IndataConfig(979) & "." & IndataConfig(980) & "." & _
                        IndataConfig(981) & "." & IndataConfig(982)

                    GetMystring(505) = "DNS =" & IndataConfig(983) & "." & IndataConfig(984) & "." & _
                        IndataConfig(985) & "." & IndataConfig(986)
                    GetMystring(506) = "SD card=" & IIf(IndataConfig(987) = 0, "Disable", "Enable")
                End If
            End If

            ' Slots are written in index order. The last slot of the array gets no trailing
            ' newline, because Print does not add one and the other lines carry vbNewLine
            ' themselves.
            For GetIndex = 0 To GetMystring.GetUpperBound(0)
                ' Slots that nothing filled, such as 147..152 or the unused tail of the array, are
                ' skipped.
                If GetMystring(GetIndex) IsNot Nothing Then
                    ' For the synchroniser models, the top slot 646 holds the last kept line, so
                    ' that line is written without vbNewLine. In the other cases the top slot is
                    ' Nothing, and every written line ends with vbNewLine.
                    If GetIndex = GetMystring.GetUpperBound(0) Then
                        Print(FileNew, GetMystring(GetIndex))
                    Else
                        Print(FileNew, GetMystring(GetIndex) & vbNewLine)
                    End If
                End If
            Next

            ' The file is closed here so that everything written reaches the disk before the
            ' StreamReader below opens the same path.
            FileClose(FileNew)
        Catch ex As Exception
            ' The method returns after the message so that printing never starts from a
            ' half-written file.
            FileClose(FileNew)
            ' The message text comes from Info with the print-error key. The file number is closed
            ' just before, so the open file does not stay attached to it.
            MsgBox(Info(info_Text.打印发生错误))
            Exit Sub
        End Try
        ' This second Try covers only reading the file back and printing it. A failure while
        ' building the file never reaches it, because the first Catch exits the method.
        Try
            'set indatabnding and we will print.
            If InitValue(1) = 0 Then
                ' The reader's encoding must match the code page the text was written in. The
                ' Chinese branches name GB2312 and Big5 explicitly.
                streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
            ElseIf InitValue(1) = 2 Then
                ' Big5 is the code page used to read the Traditional Chinese file.
                streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("big5"))
            Else
                ' With no encoding given, StreamReader reads UTF-8. The fixed English labels in
                ' this method are ASCII, so UTF-8 reads them unchanged.
                streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
            End If
            ' The font, the stream and PageNum are set before Print because the PrintPage handler
            ' runs during pd.Print().
            printFont = New Font("Arial", 10)
            ' A new PrintDocument is made on every run, so the handler attached below belongs to
            ' this job only.
            Dim pd As Drawing.Printing.PrintDocument = New Drawing.Printing.PrintDocument()
            ' The handler must be attached before pd.Print(); without it the job would have
            ' nothing that draws the pages.
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' The page count restarts at 0 for each print job.
            PageNum = 0
            ' pd.Print() raises PrintPage for every page before it returns, so the stream is still
            ' open while the pages are drawn.
            pd.Print()
            ' The stream is closed only after Print returns, when every page has been drawn.
            streamToPrint.Close()

        Catch ex As Exception
            ' The reader is closed on failure as well, before the message box appears.
            streamToPrint.Close()
            ' The same print-error message as above is shown for failures while reading or
            ' printing.
            MsgBox(Info(info_Text.打印发生错误))
        End Try
    End Sub
End Class
