''' <summary>Register list of the engine options.</summary>
Public Class Frm_Engine
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
