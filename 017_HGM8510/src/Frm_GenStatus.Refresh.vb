Partial Public Class Frm_GenStatus

    ''' <summary>The captions of the seven alarm lists, taken from their labels on load.</summary>
    Private LabelShutdown As String
    Private LabelWarning As String
    Private LabelTripAndStop As String
    Private LabelTrip As String
    Private LabelSafetyStop As String
    Private LabelSafetyTrip As String
    Private LabelBlock As String

    ''' <summary>
    ''' Refreshes the screen from the words the polling cycle reads. The alarm words follow the
    ''' summary word 0 in seven groups of 20, one per action in the order of ParaSet_8510.Action_*
    ''' (warning, block, safety trip, safety stop, trip, trip and stop, shutdown); bit n of word 0
    ''' tells that group n holds an alarm. The input and output captions come from their settings.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ComCmd.ReadMonitorData = True
        Dim Lists() As List(Of String) = {ListWarning, ListBlock, ListSafetyTrip, ListSafetyStop, ListTrip, ListTripAndStop, ListShutdown}
        For Each l As List(Of String) In Lists
            l.Clear()
        Next
        If Not NorleNix.Common.ComData_Err Then
            For n As Integer = 0 To 6
                GetAlarmStr(Lists(n), CUShort(1 + 20 * n), CUShort(20 + 20 * n))
            Next
        Else
            SetInitEngineStrongInfo()
        End If
        DisplayAlarm(ListShutdown, Label43, ListBox1, LabelShutdown, Color.Red)
        DisplayAlarm(ListWarning, Label46, ListBox4, LabelWarning, Color.Yellow)
        DisplayAlarm(ListTripAndStop, Label29, ListBox2, LabelTripAndStop, Color.Red)
        DisplayAlarm(ListTrip, Label27, ListBox3, LabelTrip, Color.Orange)
        DisplayAlarm(ListSafetyStop, Label28, ListBox5, LabelSafetyStop, Color.Red)
        DisplayAlarm(ListSafetyTrip, Label17, ListBox6, LabelSafetyTrip, Color.Orange)
        DisplayAlarm(ListBlock, Label18, ListBox7, LabelBlock, Color.Purple)

        Dim InLabels() As Label = {Label56, Label66, Label55, Label54, Label53, Label11, Label37, Label32, Label63, Label73, Label71, Label65, Label64, _
                                   Label62, Label33, Label75, Label76, Label77, Label78, Label79, Label115, Label69, Label70, Label103, Label114, Label116}
        For i As Integer = 0 To InLabels.Length - 1
            InLabels(i).Text = GetInputStr(i + 1, CUShort(15 * i), 15 * i + 5)
        Next
        Dim OutLabels() As Label = {Label42, Label21, Label22, Label23, Label38, Label39, Label67, Label68, Label72, Label74, Label81, Label80, Label82, _
                                    Label88, Label86, Label100, Label83, Label87, Label89, Label98}
        For i As Integer = 0 To OutLabels.Length - 1
            OutLabels(i).Text = GetOutputStr(i + 1, CUShort(2 * i), 106 + 10 * i)
        Next
    End Sub
End Class
