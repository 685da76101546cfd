Imports NorleNix.Common
''' <summary>
''' The generator status the communication cycle reads: the 47 status words from register 0 and the
''' 307 monitor words from Addr_Monitor, one row a register, refreshed while the screen is open.
''' Monitor reading runs only while it is open.
''' </summary>
Public Class Frm_GenStatus
    Inherits Form

    Friend Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .ReadOnly = True}
    Private WithEvents Tmr As New Timer With {.Interval = 500}

    Public Sub New()
        Grid.Columns.Add("Address", "Address")
        Grid.Columns.Add("Value", "Value")
        For i As Integer = 0 To RealTimeByteData.Length - 1
            Grid.Rows.Add(i, 0)
        Next
        For i As Integer = 0 To RealTimeData.Length - 1
            Grid.Rows.Add(Mod_Enum_7200N.Addr_Monitor + i, 0)
        Next
        Controls.Add(Grid)
        RefreshValues()
    End Sub

    ''' <summary>Shows the words the last monitor pass read.</summary>
    Friend Sub RefreshValues()
        For i As Integer = 0 To RealTimeByteData.Length - 1
            Grid.Rows(i).Cells(1).Value = RealTimeByteData(i)
        Next
        For i As Integer = 0 To RealTimeData.Length - 1
            Grid.Rows(RealTimeByteData.Length + i).Cells(1).Value = RealTimeData(i)
        Next
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ComCmd.ReadMonitorData = True
        Tmr.Enabled = True
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Tmr.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        RefreshValues()
    End Sub
End Class
