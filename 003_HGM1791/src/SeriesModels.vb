' Controller classes that FrmMain creates for models of the HGM1791 series whose own part is not in
' this repository: each is the HGM1791 controller under its model's name.
Namespace Global.HGM1790N
    Public Class HGM1790N
        Inherits Global.HGM1791.HGM1791

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace

Namespace Global.HGM1790CAN
    Public Class HGM1790CAN
        Inherits Global.HGM1791.HGM1791

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace

Namespace Global.HGM1791LT
    Public Class HGM1791LT
        Inherits Global.HGM1791.HGM1791

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace
