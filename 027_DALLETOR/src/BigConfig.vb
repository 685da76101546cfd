''' <summary>
''' One block of configuration registers from Addr on, one Config per register. IndataValue is the
''' value the screens edit and a write sends; ModValue is the value last read from the controller.
''' </summary>
Public Class BigConfig
    Public Sub New(ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Integer, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            ConfigList.Add(New Config With {.Address = Addr + i})
        Next
    End Sub

    Public Property Addr As UInteger
    Public Property Name As String
    Public Property ConfigList As New List(Of Config)
End Class

Public Class Config
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
