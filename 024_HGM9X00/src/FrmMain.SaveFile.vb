' Writes the form's current configuration to a ".hgm" text file, one "key=value" line at a time.
' SaveFile checks the extension and opens the file with the Visual Basic file-number I/O
' functions. It then writes a version line and a controller-type line, and walks 3756 parameter
' indices. Keys come from GetName and values come from IndataConfig, except at fixed indices,
' where display strings from Config_string take their place. For six named controller models it
' appends a PLC section of timers, counters, functions and logic bytes. The return value is True
' only when every write and the close succeed.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region "功能函数"

    '''<summary>
    '''保存调理设置文件
    '''</summary>
    '''<param name="FileName">
    '''文件路径
    '''</param>
    ''' <returns>
    ''' 是否成功保存文件
    '''</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function SaveFile(ByVal FileName As String) As Boolean
        ' File number returned by FreeFile and shared by every Print and FileClose call. It is
        ' declared outside the Try so the Catch block can still close it.
        Dim SaveFileNumber As Integer
        Dim i As Integer = 0
        ' Start from a False result so that both early exits below report failure without any file
        ' being touched.
        SaveFile = False
        ' A usable name needs at least one character before ".hgm", so a bare ".hgm" (length 4) is
        ' rejected. This also keeps the start position given to Mid below at 2 or more.
        If Len(FileName) < 5 Then
            Exit Function
        End If
        ' Mid(FileName, Len - 3, 4) takes the last four characters, and LCase makes the test
        ' case-insensitive. For example, "a.HGM" has length 5, so Mid starts at 2, returns ".HGM",
        ' and that lowercases to ".hgm" and passes.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If

        ' Any exception from here on is caught below, which turns it into a False result instead
        ' of letting it propagate.
        Try
            ' Fun_Name_init runs first on every save, before GetName is used in the parameter
            ' loop.
            Call Fun_Name_init()
            ' FreeFile gives a file number that is not currently in use, so this save does not
            ' collide with other open legacy file handles.
            SaveFileNumber = FreeFile()
            ' OpenMode.Output creates the file or truncates an existing one. Any earlier contents
            ' are gone even if a later step fails.
            FileOpen(SaveFileNumber, FileName, OpenMode.Output)
            ' ReadWriteFlag is cleared and the Enabled property of fr is switched off and back on.
            ' Both happen before anything is printed to the file.
            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True
            ' WriteValueDes is called with the GSM site string and 40 before the header is
            ' written. Its result is not checked here.
            Call WriteValueDes(Config_string.GSM站点信息, 40)
            ' Print does not append a line ending, so every line in this method adds vbCrLf
            ' itself. The first line records the running application's ProductVersion, prefixed
            ' with "Ver".
            Print(SaveFileNumber, "File version=Ver" & Application.ProductVersion & vbCrLf)
            ' InitValue(1) picks the key used for the controller-type line. 0 selects the
            ' simplified Chinese key, 2 selects the traditional Chinese key, and any other value
            ' selects "Controller Type". The value is InitValue(0) in all three cases, so a reader
            ' must accept any of the three keys.
            If InitValue(1) = 0 Then
                Print(SaveFileNumber, "控制器型号=" & InitValue(0) & vbCrLf)
            ElseIf InitValue(1) = 2 Then
                Print(SaveFileNumber, "控制器型號=" & InitValue(0) & vbCrLf)
            Else
                Print(SaveFileNumber, "Controller Type=" & InitValue(0) & vbCrLf)
            End If
            ' Covers indices 0 through 3755 inclusive, 3756 in all. Ordinary indices produce one
            ' GetName(i)=IndataConfig(i) line each, while the branches below handle the
            ' exceptions.
            For i = 0 To 3755
                ' Each ten-index block collapses into a single line. Here, index 317 writes the
                ' sensor-1 string under GetName(317). Then i is raised by 9 and Next adds 1, so
                ' the loop resumes at 327 and indices 318 to 326 are never written. Because the
                ' loop arrives one index at a time, a block is always entered at its first index.
                If i >= 317 And i < 327 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.传感器1字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 368 And i < 378 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.传感器2字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 411 And i < 421 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.传感器3字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 458 And i < 468 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.传感器4字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 501 And i < 511 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.传感器5字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 516 And i < 526 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口1显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 531 And i < 541 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口2显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 546 And i < 556 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口3显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 561 And i < 571 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口4显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 576 And i < 586 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口5显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 591 And i < 601 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口6显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 606 And i < 616 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口7显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 621 And i < 631 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口8显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 636 And i < 646 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口9显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 651 And i < 661 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口10显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 666 And i < 676 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口11显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 681 And i < 691 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口12显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i >= 696 And i < 706 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.开关量输入口13显示字符串 & vbCrLf)
                    i = i + 9
                ElseIf i = 1676 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器15显示字符串 & vbCrLf)
                ElseIf i = 1719 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器16显示字符串 & vbCrLf)
                ElseIf i = 1762 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器17显示字符串 & vbCrLf)
                ElseIf i = 1805 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器18显示字符串 & vbCrLf)
                ElseIf i = 1848 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器19显示字符串 & vbCrLf)
                ElseIf i = 1891 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器20显示字符串 & vbCrLf)
                ElseIf i = 1934 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器21显示字符串 & vbCrLf)
                ElseIf i = 1977 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器22显示字符串 & vbCrLf)
                ElseIf i = 2020 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器23显示字符串 & vbCrLf)
                ElseIf i = 2063 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器24显示字符串 & vbCrLf)
                ElseIf i = 2114 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器15显示字符串 & vbCrLf)
                ElseIf i = 2157 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器16显示字符串 & vbCrLf)
                ElseIf i = 2200 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器17显示字符串 & vbCrLf)
                ElseIf i = 2243 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器18显示字符串 & vbCrLf)
                ElseIf i = 2286 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器19显示字符串 & vbCrLf)
                ElseIf i = 2329 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器20显示字符串 & vbCrLf)
                ElseIf i = 2372 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器21显示字符串 & vbCrLf)
                ElseIf i = 2415 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器22显示字符串 & vbCrLf)
                ElseIf i = 2458 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器23显示字符串 & vbCrLf)
                ElseIf i = 2501 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器24显示字符串 & vbCrLf)
                ElseIf i = 1366 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口1显示字符串 & vbCrLf)
                ElseIf i = 1381 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口2显示字符串 & vbCrLf)
                ElseIf i = 1396 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口3显示字符串 & vbCrLf)
                ElseIf i = 1411 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口4显示字符串 & vbCrLf)
                ElseIf i = 1426 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口5显示字符串 & vbCrLf)
                ElseIf i = 1441 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口6显示字符串 & vbCrLf)
                ElseIf i = 1456 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口7显示字符串 & vbCrLf)
                ElseIf i = 1471 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口8显示字符串 & vbCrLf)
                ElseIf i = 1486 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口9显示字符串 & vbCrLf)
                ElseIf i = 1501 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口10显示字符串 & vbCrLf)
                ElseIf i = 1516 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口11显示字符串 & vbCrLf)
                ElseIf i = 1531 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口12显示字符串 & vbCrLf)
                ElseIf i = 1546 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口13显示字符串 & vbCrLf)
                ElseIf i = 1561 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口14显示字符串 & vbCrLf)
                ElseIf i = 1576 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口15显示字符串 & vbCrLf)
                ElseIf i = 1591 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展输入口16显示字符串 & vbCrLf)
                ElseIf i = 2896 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器1显示字符串 & vbCrLf)
                ElseIf i = 2906 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器2显示字符串 & vbCrLf)
                ElseIf i = 2916 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器3显示字符串 & vbCrLf)
                ElseIf i = 2926 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器4显示字符串 & vbCrLf)
                ElseIf i = 2936 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器5显示字符串 & vbCrLf)
                ElseIf i = 2946 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器6显示字符串 & vbCrLf)
                ElseIf i = 2956 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器7显示字符串 & vbCrLf)
                ElseIf i = 2966 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器8显示字符串 & vbCrLf)
                ElseIf i = 3011 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_1 & vbCrLf)
                ElseIf i = 3054 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_2 & vbCrLf)
                ElseIf i = 3097 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_3 & vbCrLf)
                ElseIf i = 3140 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_4 & vbCrLf)
                ElseIf i = 3183 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_5 & vbCrLf)
                ElseIf i = 3226 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_6 & vbCrLf)
                ElseIf i = 3269 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_7 & vbCrLf)
                ElseIf i = 3312 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_8 & vbCrLf)
                ElseIf i = 3357 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1传感器1字符串 & vbCrLf)
                ElseIf i = 3400 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1传感器2字符串 & vbCrLf)
                ElseIf i = 3415 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1输入口1字符串 & vbCrLf)
                ElseIf i = 3430 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1输入口2字符串 & vbCrLf)
                ElseIf i = 3445 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1输入口3字符串 & vbCrLf)
                ElseIf i = 3460 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1输入口4字符串 & vbCrLf)
                ElseIf i = 3475 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1输入口5字符串 & vbCrLf)
                ElseIf i = 3490 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1输入口6字符串 & vbCrLf)
                ElseIf i = 3529 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_1转速字符串 & vbCrLf)
                ElseIf i = 3574 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2传感器1字符串 & vbCrLf)
                ElseIf i = 3617 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2传感器2字符串 & vbCrLf)
                ElseIf i = 3632 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2输入口1字符串 & vbCrLf)
                ElseIf i = 3647 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2输入口2字符串 & vbCrLf)
                ElseIf i = 3662 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2输入口3字符串 & vbCrLf)
                ElseIf i = 3677 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2输入口4字符串 & vbCrLf)
                ElseIf i = 3692 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2输入口5字符串 & vbCrLf)
                ElseIf i = 3707 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2输入口6字符串 & vbCrLf)
                ElseIf i = 3746 Then
                    Print(SaveFileNumber, GetName(i) & "=" & Config_string.MIO14_2转速字符串 & vbCrLf)
                Else
                    ' Every index not matched above, and not skipped by a block, is written with
                    ' its stored IndataConfig value.
                    Print(SaveFileNumber, GetName(i) & "=" & IndataConfig(i) & vbCrLf)
                End If
            Next

            ' The PLC section is written only when the model string exactly equals one of these
            ' six names; the comparison is case-sensitive. Any other model produces a file that
            ' ends after the parameter lines.
            If (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540") Then
                ' This marker line separates the PLC data from the parameter lines above.
                Print(SaveFileNumber, "PLC=[PLC]" & vbCrLf)
                For i = 0 To (PLC_Timer_Data.Length - 1)
                    ' Keys are numbered from 1, so array index 0 is written as "Timer1". The
                    ' counter and function lines below use the same offset.
                    Print(SaveFileNumber, "Timer" & i + 1 & "=" & PLC_Timer_Data(i) & vbCrLf)
                Next
                For i = 0 To (PLC_Counter_Data.Length - 1)
                    Print(SaveFileNumber, "Counter" & i + 1 & "=" & PLC_Counter_Data(i) & vbCrLf)
                Next
                For i = 0 To (PLC_Function_Data.Length - 1)
                    ' Every 30th entry, starting at index 10, takes its value from one of twenty
                    ' Config_string function strings instead of PLC_Function_Data. For example, i
                    ' = 10 writes "Function11" with the function-1 string. Cases beyond the array
                    ' length are never reached.
                    Select Case i
                        Case 10
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数1显示字符串 & vbCrLf)
                        Case 40
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数2显示字符串 & vbCrLf)
                        Case 70
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数3显示字符串 & vbCrLf)
                        Case 100
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数4显示字符串 & vbCrLf)
                        Case 130
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数5显示字符串 & vbCrLf)
                        Case 160
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数6显示字符串 & vbCrLf)
                        Case 190
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数7显示字符串 & vbCrLf)
                        Case 220
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数8显示字符串 & vbCrLf)
                        Case 250
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数9显示字符串 & vbCrLf)
                        Case 280
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数10显示字符串 & vbCrLf)
                        Case 310
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数11显示字符串 & vbCrLf)
                        Case 340
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数12显示字符串 & vbCrLf)
                        Case 370
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数13显示字符串 & vbCrLf)
                        Case 400
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数14显示字符串 & vbCrLf)
                        Case 430
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数15显示字符串 & vbCrLf)
                        Case 460
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数16显示字符串 & vbCrLf)
                        Case 490
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数17显示字符串 & vbCrLf)
                        Case 520
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数18显示字符串 & vbCrLf)
                        Case 550
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数19显示字符串 & vbCrLf)
                        Case 580
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & Config_string.函数20显示字符串 & vbCrLf)
                        Case Else
                            Print(SaveFileNumber, "Function" & i + 1 & "=" & PLC_Function_Data(i) & vbCrLf)
                    End Select
                Next
                ' The logic count is written before the logic bytes, so a reader learns how many
                ' PLC entries follow.
                Print(SaveFileNumber, "PLC数量=" & PLC_Count & vbCrLf)
                ' With a count of zero, no PLCData lines are written at all.
                If PLC_Count > 0 Then
                    ' The array built by TwoToOneArray from PLC_Logic_Data and PLC_Count is
                    ' written one byte per line. Each byte appears as decimal text under keys that
                    ' start at "PLCData1".
                    Dim PLCData() As Byte = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                    For i = 0 To (PLCData.Length - 1)
                        Print(SaveFileNumber, "PLCData" & i + 1 & "=" & PLCData(i) & vbCrLf)
                    Next
                End If
            End If
            ' The file is closed before True is returned, so a successful result means the close
            ' also completed.
            FileClose(SaveFileNumber)
            Return True
        Catch
            ' On failure, the handle is closed and False is returned. Whatever was printed before
            ' the error stays in the file, so the return value is the only sign that the save is
            ' incomplete.
            FileClose(SaveFileNumber)
            Return False
        End Try

    End Function
#End Region
End Class
