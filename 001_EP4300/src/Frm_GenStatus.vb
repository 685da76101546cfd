''' <summary>Register list of the generator status texts.</summary>
Public Class Frm_GenStatus
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_4500, BigConfig_4600)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
