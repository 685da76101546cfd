' Controller classes that FrmMain creates for models of the HGM4000N series whose own part is not in
' this repository: each is the HGM4000N controller under its model's name.
Namespace Global.HGM400N
    Public Class HGM400N
        Inherits Global.HGM4000N.HGM4000N

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace

Namespace Global.HGM4000N_5
    Public Class HGM4000N_5
        Inherits Global.HGM4000N.HGM4000N

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace

Namespace Global.HGM4010N_DC
    Public Class HGM4010N_DC
        Inherits Global.HGM4000N.HGM4000N

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace
