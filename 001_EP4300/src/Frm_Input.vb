''' <summary>Register list of the digital inputs and their texts.</summary>
Public Class Frm_Input
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000, BigConfig_4500)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
