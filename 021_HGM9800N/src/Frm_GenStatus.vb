' A form whose load step raises the monitor-data flag in the shared ComCmd settings, copies the
' texts of many labels into string fields and then starts Timer1. Closing the form lowers that
' flag again. The copy is taken after Linguister() runs, so the fields hold whatever label text
' that call leaves behind. Timer1 drives the periodic work through Timer1_Tick, which load also
' calls once directly so the first update does not wait a full timer interval.
Imports NorleNix.Common
Imports NorleNix.Frm_OnePicture
Imports NorleNix.Forms
Imports NorleNix.Menu
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled at the end of Frm_GenStatus_Load, after all the caption fields have been filled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label

    ''' <summary>
    ''' Undoes the flag raised in Frm_GenStatus_Load, so the two handlers stay paired and reading of
    ''' monitor data is switched off once this form closes.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ComCmd.ReadMonitorData = False

    End Sub
    ''' <summary>
    ''' The order matters: captions are read after Linguister(), and the timer starts last, once
    ''' each field it may use holds a value.
    ''' </summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Linguister()
        NorleNix.Common.ComCmd.ReadMonitorData = True
        ' Resets this shared counter to 10 on every load, so reopening the form starts again from
        ' the same value.
        Define_9800N.ReadModdataCount = 10
        ' The index order here decides which label's caption each slot holds, so swapping lines
        ' changes what a given index means.
        Sensor(0) = Label47.Text
        Sensor(1) = Label45.Text

        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text
        InputStr(5) = Label11.Text
        InputStr(6) = Label37.Text
        InputStr(7) = Label32.Text

        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label38.Text
        OutputStr(5) = Label39.Text
        OutputStr(6) = Label67.Text
        OutputStr(7) = Label68.Text
        OutputStr(8) = Label69.Text
        OutputStr(9) = Label70.Text

        ' These five single captions are kept in their own fields rather than in the arrays above.
        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        LabelTrip = Label29.Text
        LabelClosemains = Label27.Text
        LabelIndication = Label28.Text

        Timer1.Enabled = True
        ' Passing Nothing for sender and e works only while the handler ignores both arguments.
        Timer1_Tick(Nothing, Nothing)

    End Sub
#Region "变量"
    ''' <summary>
    ''' Visual Basic array bounds are upper indexes, so Sensor(1) holds 2 strings, InputStr(7) holds
    ''' 8 and OutputStr(9) holds 10, matching the 2, 8 and 10 assignments in Frm_GenStatus_Load.
    ''' </summary>
    Dim Sensor(1) As String
    Dim InputStr(7) As String
    Dim OutputStr(9) As String
    Dim LabelShutdown As String
    Dim LabelTrip As String
    Dim LabelClosemains As String
    Dim LabelAlarm As String
    Dim LabelIndication As String
#End Region


End Class
