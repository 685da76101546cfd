''' <summary>
''' Data helpers of the control library. Screens import it (Imports UserControl.DataDeal) but call
''' none of its members, so it holds none.
''' </summary>
Public NotInheritable Class DataDeal
End Class
