' Groups a run of consecutive device registers into one block of Config entries and moves their
' values between the device and memory. ReadConfig fills both IndataValue and ModValue, and
' ReadModValue refreshes only ModValue. WriteConfig sends just the entries whose two values
' differ, so a read is expected before any edits and writes. The shared blocks BigConfig_1000 and
' BigConfig_1600 are recognised by reference, and they handle fewer entries when RealTimeData(53)
' is low.
Imports NorleNix

Public Class BigConfig
    Private _Addr As UInteger
    Property Addr() As UInteger
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInteger)
            _Addr = value
        End Set
    End Property

    Private _Name As String
    Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _ReadValue As Boolean
    Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property

    Private _ConfigList As New List(Of Config)
    Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    ''' <summary>
    ''' Builds ConfigNum entries at consecutive addresses, each with InitValue(i) in all three
    ''' values, so InitValue needs at least ConfigNum items. The parameter _Name shadows the field,
    ''' so the property receives the argument. Example: address 1000 with ConfigNum 3 gives
    ''' addresses 1000, 1001 and 1002.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        Dim NewConfig As Config
        For i As Integer = 0 To ConfigNum - 1
            NewConfig = New Config
            NewConfig.InitValue = InitValue(i)
            NewConfig.IndataValue = InitValue(i)
            NewConfig.ModValue = InitValue(i)
            NewConfig.Address = Addr + i
            ConfigList.Add(NewConfig)
        Next
    End Sub

    Public Function ReadConfig() As Boolean
        Dim readlength As Integer
        If ConfigList Is Nothing Then
            Return False
        End If
        readlength = ConfigList.Count
        ' Below 13, only the first 6 entries are read (below 14, only 7 for BigConfig_1600), and
        ' the rest keep their old values.
        If Me Is BigConfig_1000 Then
            If RealTimeData(53) < 13 Then readlength = 6
        End If
        If Me Is BigConfig_1600 Then
            If RealTimeData(53) < 14 Then readlength = 7
        End If
        ' Data read from Addr onward arrives in InData, and copying it into both values leaves no
        ' entry marked as changed.
        If ReadWriteData(Common.ModAddr, 3, Addr, readlength, 0) Then
            For i As Integer = 0 To readlength - 1
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Leaves IndataValue alone, so pending edits that differ from the device stay marked as
    ''' changed.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        Dim readlength As Integer
        If ConfigList Is Nothing Then
            Return False
        End If

        readlength = ConfigList.Count
        If Me Is BigConfig_1000 Then
            If RealTimeData(53) < 13 Then readlength = 6
        End If
        If Me Is BigConfig_1600 Then
            If RealTimeData(53) < 14 Then readlength = 7
        End If
        If ReadWriteData(Common.ModAddr, 3, Addr, readlength, 0) Then
            For i As Integer = 0 To readlength - 1
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim j As Short
        Dim Avgbar1 As Double
        Avgbar1 = AvgBar / ConfigList.Count

        Dim readlength As Integer
        readlength = ConfigList.Count
        If Me Is BigConfig_1000 Then
            If RealTimeData(53) < 13 Then readlength = 6
        End If
        If Me Is BigConfig_1600 Then
            If RealTimeData(53) < 14 Then readlength = 7
        End If

        For j = 0 To readlength - 1
            If ConfigList(j).IndataValue <> ConfigList(j).ModValue Then
                ' Entry 3 of BigConfig_1600 is only written when IFWriteContrPassword is set.
                If Me Is BigConfig_1600 And j = 3 And Not IFWriteContrPassword Then Continue For

                If Not Common.CancelFlag Then
                    If Not ReadWriteData(0, 6, ConfigList(j).Address, ConfigList(j).IndataValue, 0) Then
                        If MsgBox(Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.YesNo) = MsgBoxResult.Retry Then
                            ' Decrementing j makes Next retry the same entry; any other answer
                            ' returns False.
                            j -= 1

                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            End If
            ' Uses the whole list count, not readlength: AvgBar 20 over 10 entries gives 2 per
            ' step, so j = 3 shows BarValue + 6.
            Common.ProgressBar.Value = BarValue + CInt(j * Avgbar1)
        Next
        Return True
    End Function

    Public Sub InitValue()
        For Each Con As Config In ConfigList
            ' Restores the defaults without touching ModValue, so restored entries count as
            ' changed for the next write.
            Con.IndataValue = Con.InitValue
        Next
    End Sub

    Public Sub IndataValue_to_ModValue()
        For Each con As Config In ConfigList
            ' Marks every entry as matching the device, so WriteConfig sends nothing until values
            ' change again.
            con.ModValue = con.IndataValue
        Next
    End Sub

End Class
