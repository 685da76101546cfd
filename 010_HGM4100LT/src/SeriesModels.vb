' Controller classes that FrmMain creates for models of the HGM4100LT series whose own part is not in
' this repository: each is the HGM4100LT controller under its model's name.
Namespace Global.HGM4100Z
    Public Class HGM4100Z
        Inherits Global.HGM4100LT.HGM4100LT

        Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
            MyBase.New(_Name, ifSetContrName)
        End Sub
    End Class
End Namespace
