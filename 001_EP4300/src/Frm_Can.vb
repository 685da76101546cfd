' Shows live values for 50 CAN channels in a 25-row grid, with channels 0–24 on the left and 25–49
' on the right. On load the form numbers the rows, sets column headers for the current language,
' sets ReadMonitorData and ReadModdataCount, and starts Timer1. Each tick copies RealTimeData into
' CanDate, then fills every row with its description, value and unit from the two configuration
' tables. While ComData_Err is set, each tick shows placeholder names instead. Closing the form
' clears ReadMonitorData again.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Public Class Frm_Can

    ''' <summary>
    ''' One formatted value per channel, indices 0–49; Timer1_Tick fills it and reads it back by the
    ''' same index.
    ''' </summary>
    Dim CanDate(49) As String

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flag that Load sets, so monitor reading stops with the form.
        ComCmd.ReadMonitorData = False

    End Sub
    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        ' 25 rows are enough because each row holds two channels, i in columns 0–2 and i+25 in
        ' columns 4–6.
        Me.DataGridView1.RowCount = 25

        Call Linguister()

        ComCmd.ReadMonitorData = True
        ReadModdataCount = 6
        Timer1.Enabled = True
        ' Calls the handler once directly so the grid is filled before the first timer interval
        ' passes.
        Timer1_Tick(Nothing, Nothing)

    End Sub

    Private Sub InitDisplay()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer


        ' Shows CAN0–CAN49 with empty data and returns before CanDate is read, so stale values are
        ' not shown.
        If ComData_Err Then
            InitDisplay()
            For i = 0 To 24

                Me.DataGridView1.Item(1, i).Value = "CAN" & CStr(i)
                Me.DataGridView1.Item(5, i).Value = "CAN" & CStr(i + 25)
                Me.DataGridView1.Item(2, i).Value = ""
                Me.DataGridView1.Item(6, i).Value = ""

            Next
            Exit Sub
        End If

        Try

            ' Each channel takes two RealTimeData entries, and the higher index is passed first;
            ' e.g. CanDate(16) comes from entries 33 and 32.
            For i = 0 To 16
                CanDate(i) = CU16toInt32(RealTimeData(1 + 2 * i), RealTimeData(0 + 2 * i), False, -1)
            Next

            ' The source blocks are not contiguous: CanDate(17) starts over at entries 44 and 43,
            ' skipping 34–42.
            For i = 0 To 7
                CanDate(i + 17) = CU16toInt32(RealTimeData(44 + 2 * i), RealTimeData(43 + 2 * i), False, -1)
            Next

            For i = 0 To 5
                CanDate(i + 25) = CU16toInt32(RealTimeData(66 + 2 * i), RealTimeData(65 + 2 * i), False, -1)
            Next
            For i = 0 To 1
                CanDate(i + 31) = CU16toInt32(RealTimeData(80 + 2 * i), RealTimeData(79 + 2 * i), False, -1)
            Next

            For i = 0 To 2
                CanDate(i + 33) = CU16toInt32(RealTimeData(86 + 2 * i), RealTimeData(85 + 2 * i), False, -1)
            Next
            ' Only channel 36 sits alone, at entries 108 and 107.
            CanDate(36) = CU16toInt32(RealTimeData(108), RealTimeData(107), False, -1)
            For i = 0 To 6
                CanDate(i + 37) = CU16toInt32(RealTimeData(111 + 2 * i), RealTimeData(110 + 2 * i), False, -1)
            Next
            For i = 0 To 5
                CanDate(i + 44) = CU16toInt32(RealTimeData(128 + 2 * i), RealTimeData(127 + 2 * i), False, -1)
            Next

            For i = 0 To 24

                ' Each description is a 10-character field at offset 10 × channel in
                ' BigConfig_4000; channel 30 starts at offset 300.
                Me.DataGridView1.Item(1, i).Value = stringFromConfig(BigConfig_4000, 0 + 10 * i, 10, False)
                Me.DataGridView1.Item(5, i).Value = stringFromConfig(BigConfig_4000, 0 + 10 * (i + 25), 10, False)
                ' Each channel owns 17 ConfigList entries, with its value setting at 7 + 17 ×
                ' channel and its unit at 8; for channel 30 these are 517 and 518.
                Me.DataGridView1.Item(2, i).Value = GetCANValue(CanDate(i), BigConfig_5000.ConfigList(7 + 17 * i).IndataValue, False) & Unit_C(BigConfig_5000.ConfigList(8 + 17 * i).IndataValue)
                Me.DataGridView1.Item(6, i).Value = GetCANValue(CanDate(i + 25), BigConfig_5000.ConfigList(7 + 17 * (i + 25)).IndataValue, False) & Unit_C(BigConfig_5000.ConfigList(8 + 17 * (i + 25)).IndataValue)
            Next

        Catch ex As Exception

        End Try
    End Sub


    Private Sub SetInitEngineStrongInfo()

    End Sub
    Private Sub Linguister()
        Dim i As Integer

        For i = 0 To 24
            ' The row numbers are the channel indices, so row i shows i and i + 25.
            Me.DataGridView1.Item(0, i).Value = i

            Me.DataGridView1.Item(4, i).Value = (i + 25)
        Next
        If (Language = _Language.Chinese) Then

            With Me.DataGridView1
                .Columns.Item(0).HeaderText = "序号"
                .Columns.Item(1).HeaderText = "描述"
                .Columns.Item(2).HeaderText = "数据"
                ' Column 3 is left without a header and acts as the gap between the two halves.
                .Columns.Item(3).HeaderText = ""
                .Columns.Item(4).HeaderText = "序号"
                .Columns.Item(5).HeaderText = "描述"
                .Columns.Item(6).HeaderText = "数据"
            End With
        ElseIf (Language = _Language.TChinese) Then

            With Me.DataGridView1
                .Columns.Item(0).HeaderText = "序號"
                .Columns.Item(1).HeaderText = "描述"
                .Columns.Item(2).HeaderText = "數據"
                .Columns.Item(3).HeaderText = ""
                .Columns.Item(4).HeaderText = "序號"
                .Columns.Item(5).HeaderText = "描述"
                .Columns.Item(6).HeaderText = "數據"
            End With
        Else

            With Me.DataGridView1
                .Columns.Item(0).HeaderText = "No."
                .Columns.Item(1).HeaderText = "Describe"
                .Columns.Item(2).HeaderText = "Data"
                .Columns.Item(3).HeaderText = ""
                .Columns.Item(4).HeaderText = "No."
                .Columns.Item(5).HeaderText = "Describe"
                .Columns.Item(6).HeaderText = "Data"
            End With
        End If
    End Sub

    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.HorizontalScroll.Value = 0
    End Sub

    Private Sub Frm_GenStatus_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Centers Panel1 when the form is wider than it; e.g. a width of 1000 and a panel of 800
        ' give Left = 100. Otherwise the panel is pinned at 10.
        If Me.Width > Me.Panel1.Width Then
            Me.HorizontalScroll.Value = 0
            Me.Panel1.Left = (Me.Width - Me.Panel1.Width) / 2
        Else
            Me.HorizontalScroll.Value = 0
            Me.Panel1.Left = 10
        End If
    End Sub
End Class
