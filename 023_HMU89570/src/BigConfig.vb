''' <summary>
''' One block of configuration registers, starting at Addr on the controller. IndataValue is what
''' the screens show and edit; ModValue is the value last read from the controller, so a write
''' sends only the registers whose IndataValue differs.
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
        If ReadWriteData(ModAddr, 3, Addr, ConfigList.Count) Then
            For i As Integer = 0 To ConfigList.Count - 1
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>Reads the block into ModValue only, keeping the edits in IndataValue.</summary>
    Public Function ReadModValue() As Boolean
        If ReadWriteData(ModAddr, 3, Addr, ConfigList.Count) Then
            For i As Integer = 0 To ConfigList.Count - 1
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes, one register at a time (function 6), each value that differs from ModValue. The
    ''' main window's cancel button (CancelFlag) stops it before the next register.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        For Each Item As Config In ConfigList
            If Item.IndataValue <> Item.ModValue Then
                If CancelFlag Then Return False
                If Not ReadWriteData(ModAddr, 6, Item.Address, Item.IndataValue) Then Return False
                Item.ModValue = Item.IndataValue
            End If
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
