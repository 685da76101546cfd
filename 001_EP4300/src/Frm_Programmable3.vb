''' <summary>Register list of the programmable sensor 3 (curve points in block 1106).</summary>
Public Class Frm_Programmable3
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1106, BigConfig_2000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
