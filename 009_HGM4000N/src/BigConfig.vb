' Holds one contiguous block of controller registers as a list of Config entries, one per address
' starting at Addr, and moves them between the device and the editing screens. ReadConfig reads
' the block through ReadWriteData and copies the results from InData into both the edited value
' (IndataValue) and the last-read value (ModValue). ReadModValue refreshes only ModValue.
' WriteConfig then writes, one register at a time, each entry whose IndataValue differs from
' ModValue. The shared globals BigConfig_1000 and BigConfig_2065 are compared by reference or by
' name to apply extra limits that depend on RealTimeData(50).
Imports NorleNix

Public Class BigConfig

    Private _Addr As UInteger

    Public Property Addr() As UInteger
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInteger)
            _Addr = value
        End Set
    End Property

    Private _Name As String

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Private _ReadValue As Boolean
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property
    Private _ConfigList As New List(Of Config)

    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property
    ''' <summary>
    ''' Builds ConfigNum entries, so InitValue must hold at least ConfigNum items. Entry i gets
    ''' InitValue(i) as its default, edited and last-read value, and address Addr + i. With Addr
    ''' 1000, entry 3 sits at 1003.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Int16, ByVal _Name As String)
        Addr = BigConfigAddr
        ' The parameter _Name hides the field of the same name, so the value is stored through
        ' Me.Name.
        Me.Name = _Name
        Dim i As Integer
        Dim c As Config
        For i = 0 To ConfigNum - 1
            c = New Config()
            c.InitValue = InitValue(i)
            c.IndataValue = InitValue(i)
            c.ModValue = InitValue(i)
            c.Address = Addr + i

            ConfigList.Add(c)
        Next


    End Sub
    ''' <summary>
    ''' On a failed read it returns False and leaves every entry unchanged. On success, IndataValue
    ''' and ModValue both match the device, so WriteConfig has nothing to send until the user edits
    ''' a value.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim ConfigNum As Integer = ConfigList.Count
        ' For the 2065 block, only the first 78 registers are requested while RealTimeData(50) is
        ' below 79; otherwise the whole list is read.
        If _Name = BigConfig_2065.Name Then
            If RealTimeData(50) < 79 Then
                ConfigNum = 78
            End If
        End If

        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigNum, 0) Then
            Dim i As Integer
            For i = 0 To ConfigNum - 1
                ' While RealTimeData(50) is below 58, entries from index 75 onward keep their
                ' previous values even though they were read.
                If Me Is BigConfig_2065 And i >= 75 And RealTimeData(50) < 58 Then
                    Exit For
                End If
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Performs the same read as ReadConfig but updates only ModValue, so user edits in IndataValue
    ''' survive and are compared again on the next WriteConfig.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim ConfigNum As Integer = ConfigList.Count
        If _Name = BigConfig_2065.Name Then
            If RealTimeData(50) < 79 Then
                ConfigNum = 78
            End If
        End If
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigNum, 0) Then
            Dim i As Integer
            For i = 0 To ConfigNum - 1
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns False on cancel or when the user declines a retry; entries written before that point
    ''' stay written. _AvgBar spreads AvgBar progress steps over the list. With BarValue 10, AvgBar
    ''' 20 and 100 entries, each entry adds 0.2, so at i = 50 the bar shows 10 + 10 = 20.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim _AvgBar As Double = AvgBar / ConfigList.Count

        Dim i As Short
        Dim ConfigNum As Integer = ConfigList.Count
        If _Name = BigConfig_2065.Name Then
            If RealTimeData(50) < 79 Then
                ConfigNum = 78
            End If
        End If
        For i = 0 To ConfigNum - 1
            ' Only entries whose edited value differs from the value last read from the device are
            ' written, each to its own address.
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                ' Entry 73 of the 1000 block is skipped unless IFWriteContrPassword is set.
                If Me Is BigConfig_1000 And i = 73 And Not IFWriteContrPassword Then Continue For
                If Me Is BigConfig_2065 AndAlso i >= 75 And RealTimeData(50) < 58 Then
                    Exit For
                End If
                If Not Common.CancelFlag Then
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, 0) Then
                        If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Retry Then
                            ' Decrementing i makes Next revisit the same entry, so choosing Retry
                            ' repeats the failed write.
                            i -= 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            End If
            Common.ProgressBar.Value = BarValue + CInt(i * _AvgBar)
        Next
        Return True
    End Function
    ''' <summary>
    ''' Restores every edited value to the default given at construction, without touching ModValue.
    ''' </summary>
    Public Sub InitValue()
        For Each c As Config In ConfigList
            c.IndataValue = c.InitValue
        Next
    End Sub
    ''' <summary>
    ''' Marks every edited value as already on the device, so a following WriteConfig sends nothing.
    ''' </summary>
    Public Sub IndataValue_to_ModValue()
        For Each c As Config In ConfigList
            c.ModValue = c.IndataValue
        Next
    End Sub

End Class
