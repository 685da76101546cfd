''' <summary>
''' One block of consecutive registers: its address, its name in .hgm files and one Config a
''' register. IndataValue is the value the screens edit, ModValue the module's copy.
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
        If Not ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, 0) Then Return False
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
        If Not ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, 0) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList.Item(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes, one register at a time with function 6, each entry whose IndataValue differs from
    ''' the module's. The password entry of BigConfig_1000 is written only when IFWriteContrPassword
    ''' is set. The bar goes from BarValue to BarValue + AvgBar. CancelFlag stops the write.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim AverageBar As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            If ConfigList.Item(i).IndataValue <> ConfigList.Item(i).ModValue Then
                If Me Is BigConfig_1000 AndAlso i = Address_Enum.控制器密码 AndAlso IFWriteContrPassword = False Then
                    Continue For
                End If
                If Common.CancelFlag Then Return False
                If Not ReadWriteData(0, 6, ConfigList.Item(i).Address, ConfigList.Item(i).IndataValue, 0) Then Return False
            End If
            Common.ProgressBar.Value = Math.Min(100, BarValue + CInt(i * AverageBar))
        Next
        Return True
    End Function

    ''' <summary>
    ''' After a whole write the module holds the screens' values.
    ''' </summary>
    Public Sub IndataValue_to_ModValue()
        For Each conf As Config In ConfigList
            conf.ModValue = conf.IndataValue
        Next
    End Sub
End Class

Public Class Config
    Public Property Address As UInt16      '地址
    Public Property InitValue As UInt16   '默认值
    Public Property ModValue As UInt16    '模块中的值
    Public Property IndataValue As UInt16  '界面/文件中的值
End Class
