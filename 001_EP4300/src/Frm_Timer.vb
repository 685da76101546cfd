''' <summary>Register list of the timers.</summary>
Public Class Frm_Timer
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        ' Block 1000 holds the timers; Frm_TimeAdjust lists the same block.
        MyBase.New(BigConfig_1000)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
