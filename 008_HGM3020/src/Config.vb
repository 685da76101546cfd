''' <summary>
''' Holds one register of a block: its Address, a Name, and three UInt16 values that BigConfig keeps
''' apart. InitValue is the default, IndataValue is the value to write or save, and ModValue is the
''' last device reading. An entry counts as changed when IndataValue and ModValue differ.
''' </summary>
Public Class Config
    Private _Name As String
    Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Private _Address As UInt16
    Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal value As UInt16)
            _Address = value
        End Set
    End Property
    Private _InitValue As UInt16
    Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UInt16)
            _InitValue = value
        End Set
    End Property
    Private _ModValue As UInt16
    Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UInt16)
            _ModValue = value
        End Set
    End Property
    Private _IndataValue As UInt16
    Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UInt16)
            _IndataValue = value
        End Set
    End Property


End Class
