' Keeps one block of consecutive device registers as Config entries and moves it between the
' device and the editor. ReadConfig sets IndataValue and ModValue from the device reply,
' ReadModValue refreshes only ModValue, and InitValue resets only IndataValue to the defaults.
' WriteConfig then writes IndataValue for each entry where it differs from ModValue, so edits are
' found by that difference. Blocks are told apart by reference to the shared BigConfig_1000,
' BigConfig_1101 and BigConfig_2060 instances, each with its own skip rule.
Imports NorleNix
Public Class BigConfig
    Public Property Addr() As UInt32       '地址
    Public Property Name() As String       '大地址名字
    Public Property IfRWValue() As Boolean  '是否读取该配置的值
    Public Property ConfigList As New List(Of Config)
    ''' <summary>
    ''' InitValue must hold at least ConfigNum items, and each entry's Address is Addr plus its
    ''' index, which must fit in UInt16; for example BigConfigAddr 2000 and ConfigNum 3 give
    ''' addresses 2000, 2001 and 2002.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim tempPara As New Config
            tempPara.InitValue = InitValue(i)
            tempPara.IndataValue = InitValue(i)
            tempPara.ModValue = InitValue(i)
            tempPara.Address = Addr + i
            ConfigList.Add(tempPara)
        Next
    End Sub

    Public Function ReadConfig() As Boolean
        If IsNothing(ConfigList) Then
            Return False
        End If
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, 0) Then
            For i As Integer = 0 To ConfigList.Count - 1
                ' For BigConfig_2060, entries from index 4 on keep their values while
                ' RealTimeData(50) is below 32, and WriteConfig stops at the same point.
                If Me Is BigConfig_2060 AndAlso (i >= 4 And RealTimeData(50) < 32) Then
                    Exit For
                End If
                ConfigList.Item(i).IndataValue = InData(i)
                ConfigList.Item(i).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ReadModValue() As Boolean
        If IsNothing(ConfigList) Then
            Return False
        End If
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, 0) Then
            For i As Integer = 0 To ConfigList.Count - 1
                ConfigList.Item(i).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function


    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' Example: BarValue 20, AvgBar 30 and 10 entries give 3 per entry, so after index 4 the
        ' bar shows 32.
        Dim AverageBar As Double = AvgBar / ConfigList.Count

        For i As Int16 = 0 To ConfigList.Count - 1
            If ConfigList.Item(i).IndataValue <> ConfigList.Item(i).ModValue Then
                If Me Is BigConfig_1000 AndAlso (i = 73 And IFWriteContrPassword = False) Then
                    Continue For
                ElseIf Me Is BigConfig_1101 AndAlso i = 4 Then
                    Continue For
                ElseIf Me Is BigConfig_2060 AndAlso (i >= 4 And RealTimeData(50) < 32) Then
                    Exit For
                Else
                    If Not Common.CancelFlag Then
                        If Not ReadWriteData(0, 6, ConfigList.Item(i).Address, ConfigList.Item(i).IndataValue, 0) Then
                            Dim iActi As MsgBoxResult = MsgBox(Info(ParaSet_4100LT.info_Text.写入数据失败), MsgBoxStyle.Critical + MsgBoxStyle.RetryCancel + vbQuestion)
                            If iActi = MsgBoxResult.Retry Then
                                ' Lowering i makes the following Next return to the same entry, so
                                ' Retry repeats that write.
                                i -= 1
                            Else
                                Return False
                            End If
                        End If
                    Else
                        Return False
                    End If
                End If
            End If
            Common.ProgressBar.Value = BarValue + CInt(i * AverageBar)
        Next
        Return True
    End Function

    Public Sub InitValue()
        For Each conf As Config In ConfigList
            conf.IndataValue = conf.InitValue
        Next
    End Sub
End Class
