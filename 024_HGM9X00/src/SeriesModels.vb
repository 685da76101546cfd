' The translate screen FrmMain opens for the HGM9410N/LT and HGM9420N/LT, whose own part is not in
' this repository: the HGM9000 family's translate screen.
Namespace Global.HGM9400N
    Public Class Frm_Translate
        Inherits Global.HGM9X00.Frm_Translate
    End Class
End Namespace
