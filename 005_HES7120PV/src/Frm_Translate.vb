''' <summary>
''' The system tools page the main window opens for this model, in the shared register-list form
''' over the part's register block.
''' </summary>
Public Class Frm_Translate
    Inherits NorleNix.Frm_RegList

    Public Sub New()
        MyBase.New(BigConfig_PVGenAC)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
