''' <summary>The live words (RealTimeData) as Main_BigCycle last polled them, in the shared live list.</summary>
Public Class Frm_GenStatus
    Inherits NorleNix.Frm_LiveList

    Public Sub New()
        MyBase.New(Function() RealTimeData, 0)
    End Sub
End Class
