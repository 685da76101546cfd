''' <summary>Register list of the switch settings.</summary>
Public Class Frm_Switch
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
