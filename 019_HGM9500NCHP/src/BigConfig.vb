''' <summary>
''' One block of consecutive registers: its address, its name in .hgm files and one Config a
''' register.
''' </summary>
Public Class BigConfig
    Public Property Addr() As UInt32       '地址
    Public Property Name() As String       '大地址名字
    Public Property ConfigList As New List(Of Config)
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

    ''' <summary>
    ''' Reads the whole block into both IndataValue and ModValue.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        If Not ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList.Item(i).IndataValue = InData(i)
            ConfigList.Item(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Refreshes only ModValue, so the edits in IndataValue stay for WriteConfig.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If Not ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList.Item(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes, one register at a time with function 6, each entry whose IndataValue differs from
    ''' the module's. In BigConfig_Module, entry 3 (the password) is written only when
    ''' IFWriteContrPassword is set, and entries 11 to 16 (the MAC) only when ComCmd.WriteMAC is.
    ''' The bar goes from BarValue to BarValue + AvgBar; the caller reports a failure.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim PerBar As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            If ConfigList.Item(i).IndataValue <> ConfigList.Item(i).ModValue Then
                If Me Is BigConfig_Module Then
                    If i = 3 And IFWriteContrPassword = False Then Continue For     '参数权限
                    If i >= 11 And i <= 16 And ComCmd.WriteMAC = False Then Continue For     '不修改MAC不写MAC
                End If
                If Common.CancelFlag Then Return False
                If Not ReadWriteData(0, 6, ConfigList.Item(i).Address, ConfigList.Item(i).IndataValue) Then Return False
            End If
            Common.ProgressBar.Value = BarValue + Int(i * PerBar)
        Next
        Return True
    End Function

    Public Sub InitValue()
        For Each conf As Config In ConfigList
            conf.IndataValue = conf.InitValue
        Next
    End Sub
End Class
