''' <summary>Register list of the relay outputs and their texts.</summary>
Public Class Frm_Output
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_2000, BigConfig_4600, BigConfig_4700)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
