''' <summary>Register list of the module settings.</summary>
Public Class Frm_Module
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
