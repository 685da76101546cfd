' The configuration screens of the tree that this family has no own form for: each shows the
' registers of the block(s) its name points to (NorleNix.Frm_RegList), reloading after a read and
' storing on close.

''' <summary>Module settings: block 1000 and the password words from 2059.</summary>
Public Class Frm_Module_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_2059)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Mains (HGM4020N only): block 1000.</summary>
Public Class Frm_Mains_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Generator: block 1000.</summary>
Public Class Frm_Gens_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Timers: block 1000.</summary>
Public Class Frm_Timer_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Engine: block 1000.</summary>
Public Class Frm_Engine_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Load: block 1000.</summary>
Public Class Frm_Loads_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Switch: block 1000.</summary>
Public Class Frm_Switch_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Temperature sensor: the sensor curves of block 1101.</summary>
Public Class Frm_TemperatureSensor_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1101)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Oil pressure sensor: the sensor curves of block 1101.</summary>
Public Class Frm_PressureSensor_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1101)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Fuel level sensor: the sensor curves of block 1101.</summary>
Public Class Frm_LevelSensor_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1101)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Flexible sensor: the sensor curves of block 1101.</summary>
Public Class Frm_Sensor_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1101)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Digital inputs: block 2000.</summary>
Public Class Frm_Input_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Relay outputs: block 2000.</summary>
Public Class Frm_Output_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Scheduled run: the schedule entries of block 2065.</summary>
Public Class Frm_Start_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2065)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Scheduled not run: the schedule entries of block 2065.</summary>
Public Class Frm_Stop_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2065)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Maintenance: block 2065.</summary>
Public Class Frm_Maintenance_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2065)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
