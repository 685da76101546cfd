' The HGMS62 settings screens the tree opens that this part has no form for: each shows the
' registers of its block in the shared register-list form.

''' <summary>Mains settings: block 1000.</summary>
Public Class Frm_Mains
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Timers: block 1100.</summary>
Public Class Frm_Timer
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1100)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Generator settings: block 1300.</summary>
Public Class Frm_Gens
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1300)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Load settings: block 1400.</summary>
Public Class Frm_Loads
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1400)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Breaker settings: block 1500.</summary>
Public Class Frm_Switch
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1500)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Module settings: block 1600.</summary>
Public Class Frm_Module
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1600)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>The ten SPN pairs: block 1700.</summary>
Public Class Frm_SPN
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1700)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Scheduled run and maintenance: block 1900.</summary>
Public Class Frm_Start
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1900)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Analog sensors: block 2000.</summary>
Public Class Frm_Sensor
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Digital inputs: block 2500.</summary>
Public Class Frm_Input
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_2500)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Relay outputs: block 3000.</summary>
Public Class Frm_Output
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_3000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Master and slave cycle run: block 4500.</summary>
Public Class Frm_MasterAndSlaver
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_4500)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Alternative configuration 1, 2 or 3: block 4000, 4100 or 4200.</summary>
Public Class Frm_OptionalConfig
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
