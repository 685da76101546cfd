''' <summary>
''' Holds one controller register: its address, the default given at construction (InitValue), the
''' value being edited or loaded from a file (IndataValue) and the value last read from the device
''' (ModValue). BigConfig compares IndataValue with ModValue to decide which registers to write.
''' </summary>
Public Class Config

    Private _Name As String

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _Address As UInt16

    Public Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal value As UInt16)
            _Address = value
        End Set
    End Property

    Private _InitValue As UInt16

    Public Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UInt16)
            _InitValue = value
        End Set
    End Property

    Private _ModValue As UInt16

    Public Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UInt16)
            _ModValue = value
        End Set
    End Property
    Private _IndataValue As UInt16

    Public Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UInt16)
            _IndataValue = value
        End Set
    End Property
End Class
