''' <summary>
''' One block of consecutive configuration registers. Each Config keeps its default (InitValue),
''' the value the screens edit and the file holds (IndataValue) and the value last read from the
''' module (ModValue).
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

    ''' <summary>Reads the block from the module into both IndataValue and ModValue.</summary>
    Public Function ReadConfig() As Boolean
        If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then
            For index As Integer = 0 To ConfigList.Count - 1
                ConfigList(index).IndataValue = InData(index)
                ConfigList(index).ModValue = InData(index)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>Reads the block from the module into ModValue only, so edits are kept.</summary>
    Public Function ReadModValue() As Boolean
        If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then
            For index As Integer = 0 To ConfigList.Count - 1
                ConfigList(index).ModValue = InData(index)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes each entry whose IndataValue differs from ModValue with function 6, moving the
    ''' progress bar from BarValue over AvgBar. Cancel stops it. Entry 73 of block 1000 (the module
    ''' password) is written only when IFWriteContrPassword is set.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim tempInt As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue AndAlso Not (Me Is BigConfig_1000 And i = 73 And Not IFWriteContrPassword) Then
                If NorleNix.Common.CancelFlag Then
                    Return False
                End If
                If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue) Then
                    Return False
                End If
            End If
            NorleNix.Common.ProgressBar.Value = BarValue + Int(i * tempInt)
        Next
        Return True
    End Function
End Class

Public Class Config
    Public Property Address As UShort
    Public Property InitValue As UShort
    Public Property ModValue As UShort
    Public Property IndataValue As UShort
End Class
