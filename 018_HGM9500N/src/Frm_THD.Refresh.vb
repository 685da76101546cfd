Partial Public Class Frm_THD
    ''' <summary>Opening the screen asks the cycle for the live data, THD included (version 58 on).</summary>
    Private Sub Frm_THD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ComCmd.ReadMonitorData = True
    End Sub

    Private Sub Frm_THD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' Shows THDData: 22 words a phase (L1 from word 0, L2 from 22, L3 from 44); label Lp_n shows
    ''' word n - 1 of phase p, in tenths of a percent.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For p As Integer = 1 To 3
            For n As Integer = 1 To 21
                Dim found() As Control = Controls.Find("L" & p & "_" & n, True)
                If found.Length > 0 Then found(0).Text = Format(THDData((p - 1) * 22 + n - 1) / 10, "0.0")
            Next
        Next
    End Sub
End Class
