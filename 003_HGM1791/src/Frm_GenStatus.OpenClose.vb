' Turns monitoring on when the form loads and off when it closes, through the shared
' ComCmd.ReadMonitorData flag. Loading also copies label captions into InputStr, OutputStr and the
' Label* fields, then starts Timer1.
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

#Region "机组状态监控"

#Region "   窗体                       "
    ''' <summary>
    ''' Clearing the flag ends the monitoring that Load enabled.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub


    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Linguister()
        ComCmd.ReadMonitorData = True
        Define_7200N.ReadModdataCount = 10 '读取数据次数
        '将显示标签复制到数组
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text

        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text

        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        LabelTrip = Label29.Text
        LabelClosemains = Label27.Text
        LabelIndication = Label28.Text

        Timer1.Enabled = True
        ' Calling the handler directly with Nothing arguments runs the first tick at once instead
        ' of after Timer1's first interval.
        Timer1_Tick(Nothing, Nothing)
    End Sub

#End Region

#End Region

End Class
