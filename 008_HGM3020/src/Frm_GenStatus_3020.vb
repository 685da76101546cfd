' A status form that turns the shared monitor-data reading flag on while it is open and off when
' it closes. On load, it applies the language text and nests some picture boxes inside others. It
' then shows one of two panel layouts depending on the configured controller name. Finally, it
' caches several label texts in fields and starts the timer, running one tick right away.
Partial Public Class Frm_GenStatus_3020
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' An upper bound of 4 in VB gives five slots, 0 through 4, and the load handler fills all of
    ''' them.
    ''' </summary>
    Dim InputStr(4) As String
    Dim OutputStr(4) As String
    Dim LabelShutdown As String
    Dim LabelAlarm As String

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the shared flag here pairs with setting it on load, so monitor reading is
        ' switched off once this form is closed.
        NorleNix.Common.ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '多语言要素
        Linguister()

        ' The flag and the count of 6 are both set before the timer starts, so the first tick
        ' already sees them.
        NorleNix.Common.ComCmd.ReadMonitorData = True
        Define_3020.ReadModdataCount = 6

        ' Adding a picture box to another's Controls collection makes it a child. It is then drawn
        ' inside the parent and moves and hides with it. The Location values set below are
        ' relative to the parent's client area, not the form.
        PictureBox11.Controls.Add(PictureBox23)
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)

        PictureBox23.Location = New System.Drawing.Point(75, 3)
        PictureBox24.Location = New System.Drawing.Point(75, 13)
        PictureBox25.Location = New System.Drawing.Point(3, 2)
        PictureBox27.Location = New System.Drawing.Point(5, 2)
        PictureBox26.Location = New System.Drawing.Point(3, 2)
        PictureBox28.Location = New System.Drawing.Point(4, 2)

        ' This is the same nesting for a second group; the (3, 3) offsets place each child three
        ' pixels in from its parent's top-left corner.
        PictureBox37.Controls.Add(PictureBox33)
        PictureBox38.Controls.Add(PictureBox40)
        PictureBox36.Controls.Add(PictureBox29)
        PictureBox33.Location = New System.Drawing.Point(3, 3)
        PictureBox29.Location = New System.Drawing.Point(3, 3)
        PictureBox40.Location = New System.Drawing.Point(3, 3)


        ' This is an exact, case-sensitive string match. Any other controller name, including an
        ' empty one, takes the Else branch and shows Panel3 and GroupBox7 instead of Panel4.
        If (NorleNix.Common.ContrConfigName = "HGM4010N/NC/CAN") Then
            Panel4.Visible = True
            Panel3.Visible = False
            GroupBox7.Visible = False
        Else
            Panel4.Visible = False
            Panel3.Visible = True
            GroupBox7.Visible = True
        End If

        ' This runs after Linguister, so each slot holds whatever text the label has at this
        ' point. Array order follows the index, not the label number; for example, InputStr(1)
        ' comes from Label66 and OutputStr(4) from Label49.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label50.Text

        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label49.Text

        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text

        ' Enabling the timer only schedules ticks after its interval. Calling the handler directly
        ' with Nothing for sender and args updates the display at once, so the handler must not
        ' depend on those arguments.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

End Class
