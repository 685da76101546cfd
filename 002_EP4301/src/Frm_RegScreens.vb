' The screens of the tree that this family has no own form for: each shows the registers of the
' blocks its name points to (NorleNix.Frm_RegList), reloading after a read and storing on close.

''' <summary>Module settings: block 1000 and the hour-meter/flow block 2242.</summary>
Public Class Frm_Module
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_2242)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Timers: the delays of block 1000.</summary>
Public Class Frm_Timer
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Programmable sensors 1 and 2 (block 1000) with their names (block 4500).</summary>
Public Class Frm_Programmable1
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_4500)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Programmable2
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_4500)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Programmable sensors 3 and 4 (block 2000) with their names (block 4500).</summary>
Public Class Frm_Programmable3
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000, BigConfig_4500)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Programmable4
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000, BigConfig_4500)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Digital inputs: block 2000, their names (4600) and actions (4700).</summary>
Public Class Frm_Input
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000, BigConfig_4600, BigConfig_4700)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Relay outputs: block 1000 and the output types of block 2235.</summary>
Public Class Frm_Output
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_2235)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Maintenance: block 2000 and the maintenance names (block 4800).</summary>
Public Class Frm_Maintenance
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000, BigConfig_4800)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>The sensor curve dialog of the programmable sensor screens: the curve points of block 1106.</summary>
Public Class Frm_curve
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1106)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
