' A status window that turns the shared ComCmd.ReadMonitorData flag on when it loads and off when
' it closes. On load it runs Linguister(), nests small picture boxes inside larger ones and shows
' one of two panel layouts depending on the configured controller name. It then copies label
' captions into the shared InputStr, OutputStr and status-text variables. Last, it starts Timer1
' and calls its tick handler once straight away.
Imports NorleNix.Common
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers can be attached with Handles clauses; most come in pairs, a
    ''' numbered label and one with the same number ending in v.
    ''' </summary>
    Friend WithEvents Label138v As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label148v As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label147v As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label146v As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label143v As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label139v As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label149v As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label145v As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label144v As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label142v As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label141v As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140v As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label136v As System.Windows.Forms.Label
    Friend WithEvents Label137v As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label133v As System.Windows.Forms.Label
    Friend WithEvents Label131v As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Clears the flag that Load sets, so it is only switched on for the time this window is
        ' open.
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs before the captions are copied further down, so InputStr, OutputStr and the status
        ' strings get whatever text the labels have after this call.
        Linguister()
        ComCmd.ReadMonitorData = True
        ' Assigned before Timer1 is started and ticked at the end of Load, so that first tick
        ' already sees this count.
        ReadModdataCount = 6

        ' Adding a control to another control's Controls collection makes the second one its
        ' parent, so the Location values set below are offsets inside the parent, not positions on
        ' the form.
        PictureBox11.Controls.Add(PictureBox23)
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)
        ' For example, PictureBox23 is drawn 75 pixels right and 3 down from the top-left corner
        ' of PictureBox11.
        PictureBox23.Location = New Point(75, 3)
        PictureBox24.Location = New Point(75, 13)

        PictureBox25.Location = New Point(3, 2)
        PictureBox27.Location = New Point(5, 2)
        PictureBox26.Location = New Point(3, 2)
        PictureBox28.Location = New Point(4, 2)

        ' Same nesting as above: each small box is placed 3 pixels in from the corner of its
        ' frame.
        PictureBox37.Controls.Add(PictureBox33)
        PictureBox38.Controls.Add(PictureBox40)
        PictureBox36.Controls.Add(PictureBox29)
        PictureBox33.Location = New Point(3, 3)
        PictureBox29.Location = New Point(3, 3)
        PictureBox40.Location = New Point(3, 3)
        ' Only an exact match of "HGM6110CAN" shows Panel4. Any other name, including an empty
        ' one, shows Panel3 and GroupBox7 instead.
        If CType(ContrConfigName, String) = "HGM6110CAN" Then
            Panel4.Visible = True
            Panel3.Visible = False
            GroupBox7.Visible = False
        Else
            Panel4.Visible = False
            Panel3.Visible = True
            GroupBox7.Visible = True
        End If

        ' Indices 0 to 4 are written here, so InputStr must have at least five slots or this line
        ' throws IndexOutOfRangeException.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text

        ' Indices 0 to 3 are written here, so OutputStr needs at least four slots.
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text

        ' Keeps the current text of the shutdown, alarm and block captions in shared variables, so
        ' other code can use them without reading the labels.
        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        LabelBlock = Label31.Text

        Timer1.Enabled = True
        ' Calling the tick handler directly does the first update now instead of one timer
        ' interval later. The handler is passed Nothing for both arguments, so it must not use
        ' sender or e.
        Timer1_Tick(Nothing, Nothing)
    End Sub

End Class
