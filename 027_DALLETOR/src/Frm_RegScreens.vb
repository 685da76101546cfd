' The configuration screens of the tree: register lists of the blocks each one names.

''' <summary>Block 1000: start and stop delays.</summary>
Public Class Frm_Timer
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Block 1100: engine speed, supply voltage and start settings.</summary>
Public Class Frm_Engine
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1100)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Block 1200: motor, control loops and bus protections.</summary>
Public Class Frm_Motor
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1200)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Blocks 1600 and 4001: address, password, CAN baud rate, communication actions, protocol.</summary>
Public Class Frm_Module
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1600, BigConfig_4001)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Block 1700: the six sensors.</summary>
Public Class Frm_Sensor
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1700)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Block 2000: the six inputs.</summary>
Public Class Frm_Input
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Block 3000: the seven outputs.</summary>
Public Class Frm_Output
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_3000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
