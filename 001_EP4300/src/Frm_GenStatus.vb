''' <summary>
''' The live words (RealTimeData) as Main_BigCycle last polled them, shown again every second.
''' While it is open the cycle also refreshes the module values (ComCmd.ReadMonitorData).
''' </summary>
Public Class Frm_GenStatus
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New System.Windows.Forms.Timer With {.Interval = 1000, .Enabled = True}

    Public Sub New()
        MyBase.New(New BigConfig(RealTimeData, 0, RealTimeData.Length, "RealTimeData"))
        Grid.ReadOnly = True
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ComCmd.ReadMonitorData = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To Grid.RowCount - 1
            Grid(1, i).Value = RealTimeData(i)
        Next
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub
End Class
