''' <summary>
''' A screen of live words: one row a word, its register and Data(row), refreshed every second from
''' the words the cycle reads (on the cloud link, Read asks for one reading). Where WriteAddr is
''' given the values can be edited, and Write hands the edited ones to the cycle's calibration step
''' (JZDataBuf, ComCmd.WriteJZData); rows not edited stay 65535 there and are skipped.
''' </summary>
Public Class Frm_Words_4000N
    Inherits Form

    Protected WithEvents Grid As New DataGridView
    Protected WithEvents Btn_Write As New Button
    Protected WithEvents Btn_Read As New Button
    Protected WithEvents Timer1 As New Timer With {.Interval = 1000}
    Protected Pic_Load As New PictureBox With {.Visible = False, .Dock = DockStyle.Top, .Height = 4, .BackColor = Color.SteelBlue}
    Private ReadOnly Data() As UShort
    Private ReadOnly WriteAddr As Integer

    Public Sub New(ByVal Data() As UShort, ByVal FirstAddr As Integer, ByVal Count As Integer, Optional ByVal WriteAddr As Integer = -1)
        Me.Data = Data
        Me.WriteAddr = WriteAddr
        Grid.Dock = DockStyle.Fill
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.RowHeadersVisible = False
        Grid.Columns.Add("Address", "Address")
        Grid.Columns.Add("Value", "Value")
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(1).ReadOnly = (WriteAddr < 0)
        For i As Integer = 0 To Count - 1
            Grid.Rows.Add(FirstAddr + i, Data(i))
        Next
        Controls.Add(Grid)
        Controls.Add(Pic_Load)
        If WriteAddr >= 0 Then
            Btn_Write.Text = Info(info_Text.写入)
            Btn_Write.Dock = DockStyle.Bottom
            Controls.Add(Btn_Write)
        End If
        If ComStyle = _ComType.Cloud Then
            Btn_Read.Text = Info(info_Text.读取)
            Btn_Read.Dock = DockStyle.Bottom
            Controls.Add(Btn_Read)
        End If
        ClientSize = New Size(320, 480)
    End Sub

    ''' <summary>
    ''' The grid fills the screen, so there is nothing for auto-size to measure: the screen keeps the
    ''' size it is given (maximized in the main window) rather than shrinking to nothing.
    ''' </summary>
    Public Overrides Property AutoSize As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Private Sub Frm_Words_4000N_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ComCmd.ReadMonitorData = True
        Timer1.Start()
    End Sub

    Private Sub Frm_Words_4000N_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>Rows being edited, or edited and not yet written, keep what the user typed.</summary>
    Public Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        For Each r As DataGridViewRow In Grid.Rows
            If r.Tag Is Nothing AndAlso Not (Grid.IsCurrentCellInEditMode AndAlso Grid.CurrentCell.RowIndex = r.Index) Then
                r.Cells(1).Value = Data(r.Index)
            End If
        Next
    End Sub

    Private Sub Grid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        Grid.Rows(e.RowIndex).Tag = True
    End Sub

    ''' <summary>On the cloud link a reading is asked for; the cycle hides the picture when it is done.</summary>
    Private Sub Btn_Read_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Read.Click
        Cloud_RWData_4000N.Cloud_Load_Pic = Pic_Load
        Pic_Load.Visible = True
        Cloud_RWData_4000N.Cloud_ReadMonitorData_Flag = True
    End Sub

    ''' <summary>
    ''' A value that is not a number from 0 to 65535 is not written. ComCmd.WriteJZData 0 means no
    ''' request, so register 0 is asked for with bit 16 set (the cycle uses the low 16 bits).
    ''' </summary>
    Public Sub Btn_Write_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Write.Click
        Dim v As Integer
        ReDim JZDataBuf(Grid.Rows.Count - 1)
        For Each r As DataGridViewRow In Grid.Rows
            If r.Tag IsNot Nothing AndAlso Integer.TryParse(CStr(r.Cells(1).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                JZDataBuf(r.Index) = v
            Else
                JZDataBuf(r.Index) = 65535
            End If
            r.Tag = Nothing
        Next
        Cloud_RWData_4000N.Cloud_Load_Pic = Pic_Load
        ComCmd.WriteJZData = If(WriteAddr = 0, &H10000UI, CUInt(WriteAddr))
    End Sub
End Class

''' <summary>Generator status: the live words from register 0.</summary>
Public Class Frm_GenStatus_4000N
    Inherits Frm_Words_4000N

    Public Sub New()
        MyBase.New(RealTimeData, 0, MonitorCount)
    End Sub
End Class

''' <summary>Electricity display: the live words from register 0.</summary>
Public Class Frm_Electric_4000N
    Inherits Frm_Words_4000N

    Public Sub New()
        MyBase.New(RealTimeData, 0, MonitorCount)
    End Sub
End Class

''' <summary>Date/time and accumulation: the live words, written back to their registers as edited.</summary>
Public Class Frm_TimeAdjust_4000N
    Inherits Frm_Words_4000N

    Public Sub New()
        MyBase.New(RealTimeData, 0, MonitorCount, 0)
    End Sub
End Class

''' <summary>Calibration: the words from 1084 on, read while the screen is open and written as edited.</summary>
Public Class Frm_Calibrate_VoltCurrent_4000N
    Inherits Frm_Words_4000N

    Public Sub New()
        MyBase.New(JZSJData, Addr_Adjust_1084, AdjustCount, Addr_Adjust_1084)
    End Sub

    Private Sub Frm_Calibrate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ComCmd.ReadJZData = True
    End Sub

    Private Sub Frm_Calibrate_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
    End Sub
End Class

''' <summary>
''' The event log: Read and Clear hand the command to Main_BigCycle; the list is filled from
''' EventRecord when ReadEventlog raises ReadOverEvent and emptied on Clear_Event.
''' </summary>
Public Class Frm_Event_4000N
    Inherits Form

    Friend WithEvents Btn_Read As New Button
    Friend WithEvents Btn_Clear As New Button
    Friend ListView1 As New ListView

    Public Sub New()
        Btn_Read.Text = Info(info_Text.读取历史记录)
        Btn_Read.SetBounds(8, 8, 140, 26)
        Btn_Clear.Text = Info(info_Text.清除历史记录)
        Btn_Clear.SetBounds(156, 8, 140, 26)
        ListView1.View = View.Details
        ListView1.FullRowSelect = True
        ListView1.GridLines = True
        ListView1.SetBounds(8, 42, 600, 480)
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.Columns.Add("No.", 50)
        ListView1.Columns.Add(Info(info_Text.事件类型), 140)
        ListView1.Columns.Add(Info(info_Text.事件), 120)
        ListView1.Columns.Add(Info(info_Text.日期), 120)
        ListView1.Columns.Add(Info(info_Text.时间), 100)
        ClientSize = New Size(616, 530)
        Controls.AddRange(New Control() {Btn_Read, Btn_Clear, ListView1})
        AddHandler ReadOverEvent, AddressOf ShowRecords
        AddHandler Clear_Event, AddressOf ClearRecords
        ShowRecords()
    End Sub

    Private Sub Btn_Read_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Read.Click
        NorleNix.Common.ProgressBar.Value = 0
        NorleNix.Common.ProgressBar.Visible = True
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Clear.Click
        ComCmd.ClrEventLog = True
    End Sub

    Public Sub ShowRecords()
        ListView1.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            Dim item As New ListViewItem(CStr(i + 1))
            item.SubItems.Add(EventRecord(i).EventType)
            item.SubItems.Add(EventRecord(i).EventItem)
            item.SubItems.Add(EventRecord(i).EventDate)
            item.SubItems.Add(EventRecord(i).EventTime)
            ListView1.Items.Add(item)
        Next
    End Sub

    Private Sub ClearRecords()
        EventRecord = New _EventRecord() {}
        ShowRecords()
    End Sub

    Private Sub Frm_Event_4000N_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler ReadOverEvent, AddressOf ShowRecords
        RemoveHandler Clear_Event, AddressOf ClearRecords
    End Sub
End Class
