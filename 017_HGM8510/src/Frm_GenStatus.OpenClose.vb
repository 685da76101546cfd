' Starts and stops status monitoring around this form's lifetime. Loading turns
' ComCmd.ReadMonitorData on, sets Define_8510.ReadModdataCount, copies the current text of many
' labels into the shared Sensor, InputStr and OutputStr arrays and several single label strings,
' then enables Timer1 and runs its tick once. Closing the form turns the flag off again, so it is
' true only between this form's load and close. The label copies are made after Linguister()
' returns, so whatever text the labels hold at that point is what other code later reads from
' those shared variables.
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that handler methods can attach to their events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents Label139 As System.Windows.Forms.Label

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the flag here undoes the True set in Load; without it the flag would stay set
        ' after this window is gone.
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before the copies below, so the stored texts are taken only after this call has
        ' finished with the labels.
        Linguister()

        ' Both monitoring settings are assigned before the timer is enabled, so the first tick
        ' already sees them.
        ComCmd.ReadMonitorData = True
        Define_8510.ReadModdataCount = 7
        ' Sensor is filled at indices 0 to 5, six entries. The array must hold at least that many,
        ' or these assignments throw IndexOutOfRangeException. The position in this list, not the
        ' label numbering, decides which text each index carries: index 5 comes from Label121.
        Sensor(0) = Label41.Text
        Sensor(1) = Label4.Text
        Sensor(2) = Label3.Text
        Sensor(3) = Label47.Text
        Sensor(4) = Label45.Text
        Sensor(5) = Label121.Text
        ' InputStr is filled at indices 0 to 25, 26 entries, and the same sizing rule applies. The
        ' mapping is by position, so InputStr(20) holds Label115's text even though it follows
        ' Label79.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text
        InputStr(5) = Label11.Text
        InputStr(6) = Label37.Text
        InputStr(7) = Label32.Text
        InputStr(8) = Label63.Text
        InputStr(9) = Label73.Text
        InputStr(10) = Label71.Text
        InputStr(11) = Label65.Text
        InputStr(12) = Label64.Text
        InputStr(13) = Label62.Text
        InputStr(14) = Label33.Text
        InputStr(15) = Label75.Text
        InputStr(16) = Label76.Text
        InputStr(17) = Label77.Text
        InputStr(18) = Label78.Text
        InputStr(19) = Label79.Text
        InputStr(20) = Label115.Text
        InputStr(21) = Label69.Text
        InputStr(22) = Label70.Text
        InputStr(23) = Label103.Text
        InputStr(24) = Label114.Text
        InputStr(25) = Label116.Text
        ' OutputStr is filled at indices 0 to 19, 20 entries, in a fixed order that does not
        ' follow the label numbers: index 10 is Label81 and index 11 is Label80.
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label38.Text
        OutputStr(5) = Label39.Text
        OutputStr(6) = Label67.Text
        OutputStr(7) = Label68.Text
        OutputStr(8) = Label72.Text
        OutputStr(9) = Label74.Text
        OutputStr(10) = Label81.Text
        OutputStr(11) = Label80.Text
        OutputStr(12) = Label82.Text
        OutputStr(13) = Label88.Text
        OutputStr(14) = Label86.Text
        OutputStr(15) = Label100.Text
        OutputStr(16) = Label83.Text
        OutputStr(17) = Label87.Text
        OutputStr(18) = Label89.Text
        OutputStr(19) = Label98.Text

        ' These variables each hold one caption rather than an array. They are copied once here,
        ' so a later change to a label's text does not reach them.
        LabelShutdown = Label43.Text
        LabelWarning = Label46.Text

        LabelTripAndStop = Label29.Text
        LabelTrip = Label27.Text
        LabelSafetyStop = Label28.Text
        LabelSafetyTrip = Label17.Text

        LabelBlock = Label18.Text

        ' Enabling the timer alone would leave the display unchanged until the first interval
        ' elapses. Calling the handler directly fills it at once.
        Timer1.Enabled = True
        ' Passing Nothing for sender and e means Timer1_Tick must not depend on either argument.
        Call Timer1_Tick(Nothing, Nothing)
    End Sub
End Class
