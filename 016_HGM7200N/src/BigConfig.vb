Imports NorleNix.Common
''' <summary>
''' One block of configuration registers from Addr on, one Config per register. IndataValue is the
''' value the screens edit and a write sends; ModValue is the value last read from the controller.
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

    ''' <summary>Reads the block; both values then hold what the controller has.</summary>
    Public Function ReadConfig() As Boolean
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For index As Integer = 0 To ConfigList.Count - 1
            ConfigList(index).IndataValue = InData(index)
            ConfigList(index).ModValue = InData(index)
        Next
        Return True
    End Function

    ''' <summary>Reads the block into ModValue only, so edits waiting in IndataValue are kept.</summary>
    Public Function ReadModValue() As Boolean
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For index As Integer = 0 To ConfigList.Count - 1
            ConfigList(index).ModValue = InData(index)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes every register whose IndataValue differs from ModValue, moving the progress bar from
    ''' BarValue by AvgBar over the block. The controller password (block 1600, 口令设置) is left
    ''' out unless IFWriteContrPassword is set.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim tempInt As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                If Me Is BigConfig_1600 AndAlso i = Mod_Enum_7200N.Config_1600.口令设置 AndAlso Not IFWriteContrPassword Then Continue For
                If NorleNix.Common.CancelFlag Then Return False
                If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue) Then Return False
                ConfigList(i).ModValue = ConfigList(i).IndataValue
            End If
            If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Value = Math.Min(100, BarValue + Int(i * tempInt))
        Next
        Return True
    End Function

    ''' <summary>Puts the factory defaults back into the values to write.</summary>
    Public Sub InitValue()
        For Each Item In ConfigList
            Item.IndataValue = Item.InitValue
        Next
    End Sub
End Class

Public Class Config
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
