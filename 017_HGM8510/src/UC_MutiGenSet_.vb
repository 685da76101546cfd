''' <summary>
''' One gen-set's card on the multi-set screen (Frm_MutiGenSet): its ID and priority, its mode and
''' dispatch mode, its breaker and alarm lamps, and its power, voltage and frequency.
''' </summary>
Public Class UC_MutiGenSet_
    Inherits System.Windows.Forms.UserControl

    Friend lblID As New Label
    Friend lblYxj As New Label
    Friend lblMode As New Label
    Friend lblDdMode As New Label
    Friend picCloseStatus As New PictureBox
    Friend picAlarmStatus As New PictureBox
    Friend lblkW As New Label
    Friend lblkvar As New Label
    Friend lblVolt As New Label
    Friend lblHz As New Label

    Public Sub New()
        Size = New Size(200, 150)
        BorderStyle = BorderStyle.FixedSingle
        Dim y As Integer = 4
        For Each l As Label In New Label() {lblID, lblYxj, lblMode, lblDdMode, lblkW, lblkvar, lblVolt, lblHz}
            l.SetBounds(4, y, 150, 16)
            Controls.Add(l)
            y += 17
        Next
        picCloseStatus.SetBounds(160, 4, 16, 16)
        picAlarmStatus.SetBounds(160, 24, 16, 16)
        Controls.Add(picCloseStatus)
        Controls.Add(picAlarmStatus)
    End Sub
End Class
