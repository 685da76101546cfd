' The screens of the tree that this family has no own form for: each shows the registers of the
' block its name points to (NorleNix.Frm_RegList), reloading after a read and storing on close.

''' <summary>Module settings (power-on mode, address, language, password, AC system): block 1600.</summary>
Public Class Frm_Module_4000N
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1600)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Mains: block 1000.</summary>
Public Class Frm_Mains_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Generator: block 1300.</summary>
Public Class Frm_Gens_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1300)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Timers: the start and stop delays of block 1100.</summary>
Public Class Frm_Timer_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1100)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Engine: block 1200.</summary>
Public Class Frm_Engine_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1200)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Load (current and power): block 1400.</summary>
Public Class Frm_Loads_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1400)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Switch: block 1500.</summary>
Public Class Frm_Switch_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1500)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Temperature sensor: block 2000 (words 0 to 35).</summary>
Public Class Frm_TemperatureSensor_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Oil pressure sensor: block 2000 (words 36 to 66).</summary>
Public Class Frm_PressureSensor_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Fuel level sensor: block 2000 (words 67 to 102).</summary>
Public Class Frm_LevelSensor_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Digital inputs: block 2300.</summary>
Public Class Frm_Input_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2300)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Relay outputs: block 2400.</summary>
Public Class Frm_Output_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2400)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Scheduled not run: block 1700 (words 15 to 21).</summary>
Public Class Frm_Stop_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1700)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Maintenance: block 1700 (words 8 to 14).</summary>
Public Class Frm_Maintenance_3020
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1700)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
