''' <summary>
''' One block of consecutive configuration registers from Addr on, one Config a register. IndataValue
''' is the value the screens edit, files hold and a write sends; ModValue the value last read from
''' the controller (the status screen shows ModValue).
''' </summary>
Public Class BigConfig
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim Item As New Config
            Item.InitValue = InitValue(i)
            Item.IndataValue = InitValue(i)
            Item.ModValue = InitValue(i)
            Item.Address = CUShort(Addr + i)
            ConfigList.Add(Item)
        Next
    End Sub

    Public Property Addr As UInteger
    Public Property Name As String
    Public Property ConfigList As New List(Of Config)

    ''' <summary>Reads the block; both values then hold what the controller has.</summary>
    Public Function ReadConfig() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).IndataValue = InData(i)
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>Reads the block into ModValue only, so the values held stay as edited.</summary>
    Public Function ReadModValue() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes (function 6) every register whose IndataValue differs from ModValue, moving the
    ''' progress bar from BarValue by AvgBar over the block. The controller password (block 1600,
    ''' register 3) goes only with IFWriteContrPassword. CancelFlag stops the write.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim PerBar As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                If Me Is BigConfig_1600 AndAlso i = 3 AndAlso Not IFWriteContrPassword Then Continue For
                If CancelFlag Then Return False
                If Not ReadWriteData(ModAddr, 6, ConfigList(i).Address, ConfigList(i).IndataValue) Then Return False
                ConfigList(i).ModValue = ConfigList(i).IndataValue
            End If
            SetProgress(BarValue + Int(i * PerBar))
        Next
        Return True
    End Function
End Class

Public Class Config
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
