' Controller classes that FrmMain creates for models of the HGM9500N series whose own part is not in
' this repository: each is the HGM9500N controller under its model's name.
Namespace Global.HGM9400N
    Public Class HGM9400N
        Inherits Global.HGM9500N.HGM9500N

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace

Namespace Global.HGM9530N
    Public Class HGM9530N
        Inherits Global.HGM9500N.HGM9500N

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace
