''' <summary>Register list of the CAN received channels: descriptions (4000) and settings (5000).</summary>
Public Class Frm_CANReceived1
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_4000, BigConfig_5000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
