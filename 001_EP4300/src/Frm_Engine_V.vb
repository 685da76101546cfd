''' <summary>Register list of the ECU parameters.</summary>
Public Class Frm_Engine_V
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
