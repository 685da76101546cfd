''' <summary>
''' One block of consecutive registers (see Mod_Enum_6100N_4G for the start addresses): its name in
''' .hgm files and one Config a register. IndataValue is the value the screens and files edit,
''' ModValue the module's copy.
''' </summary>
Public Class BigConfig
    Public Property Addr() As UInt32       '地址
    Public Property Name() As String       '大地址名字
    Public Property ConfigList As New List(Of Config)
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            ConfigList.Add(New Config With {.InitValue = InitValue(i), .IndataValue = InitValue(i), .ModValue = InitValue(i), .Address = Addr + i})
        Next
    End Sub

    ''' <summary>
    ''' Reads the whole block into both IndataValue and ModValue.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        If Not ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).IndataValue = InData(i)
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Refreshes only ModValue, so the edits in IndataValue stay for WriteConfig.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If Not ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes, one register at a time with function 6, each entry whose IndataValue differs from
    ''' the module's, and takes the written value as the module's. The controller password of
    ''' BigConfig_1000 is written only when IFWriteContrPassword is set. The bar goes from BarValue
    ''' to BarValue + AvgBar; CancelFlag stops the write.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim AverageBar As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            Dim c As Config = ConfigList(i)
            If c.IndataValue <> c.ModValue Then
                If Me Is BigConfig_1000 AndAlso i = 控制器密码 AndAlso Not IFWriteContrPassword Then Continue For
                If Common.CancelFlag Then Return False
                If Not ReadWriteData(Common.ModAddr, 6, c.Address, c.IndataValue) Then Return False
                c.ModValue = c.IndataValue
            End If
            Common.ProgressBar.Value = Math.Min(100, BarValue + CInt(i * AverageBar))
        Next
        Return True
    End Function
End Class

Public Class Config
    Public Property Address As UInt16      '地址
    Public Property InitValue As UInt16   '默认值
    Public Property ModValue As UInt16    '模块中的值
    Public Property IndataValue As UInt16  '界面/文件中的值
End Class
