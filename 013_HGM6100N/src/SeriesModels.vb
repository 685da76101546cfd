' Controller classes that FrmMain creates for models of the HGM6100N series whose own part is not in
' this repository: each is the HGM6100N controller under its model's name.
Namespace Global.HGM6100N_5
    Public Class HGM6100N_5
        Inherits Global.HGM6100N.HGM6100N

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace
