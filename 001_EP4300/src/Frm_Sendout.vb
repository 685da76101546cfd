''' <summary>Register list of the CAN sendout groups.</summary>
Public Class Frm_Sendout
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_10000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
