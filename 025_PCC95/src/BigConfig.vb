''' <summary>
''' One block of configuration registers, starting at Addr on the controller. IndataValue is what
''' the screens show, save and write; ModValue is the value last read from the controller, so a
''' write sends only the registers whose IndataValue differs.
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
            Item.Address = Addr + i
            ConfigList.Add(Item)
        Next
    End Sub

    Public Property Addr As UInteger
    Public Property Name As String
    Public Property ConfigList As New List(Of Config)

    ''' <summary>Reads the whole block into IndataValue and ModValue.</summary>
    Public Function ReadConfig() As Boolean
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).IndataValue = InData(i)
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>Reads the block into ModValue only, keeping the edits in IndataValue.</summary>
    Public Function ReadModValue() As Boolean
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes, one register at a time (function 6), each value that differs from ModValue; the
    ''' progress bar goes from BarValue by AvgBar over the block. The module password
    ''' (Config_Module.口令设置) is written only when IFWriteContrPassword is set.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        For i As Integer = 0 To ConfigList.Count - 1
            Dim Item As Config = ConfigList(i)
            If Item.IndataValue <> Item.ModValue Then
                If Me Is BigConfig_Module AndAlso i = Config_Module.口令设置 AndAlso Not IFWriteContrPassword Then Continue For
                If NorleNix.Common.CancelFlag Then Return False
                If Not ReadWriteData(NorleNix.Common.ModAddr, 6, Item.Address, Item.IndataValue) Then Return False
                Item.ModValue = Item.IndataValue
            End If
            SetProgress(BarValue + i * AvgBar \ ConfigList.Count)
        Next
        Return True
    End Function
End Class

''' <summary>One controller register: its address, default, last read and edited values.</summary>
Public Class Config
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
