''' <summary>
''' A settings screen of the tree: the registers of one block (see Mod_Enum_9500N); it reloads
''' from its block after a read and stores into it otherwise.
''' </summary>
Public Class Frm_Config_9500N
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>
''' The live data (registers 0 to 382) as Main_BigCycle last read them, shown again every second.
''' </summary>
Public Class Frm_GenStatus_9500N
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Public Sub New()
        MyBase.New(BigConfig_Monitor)
        Grid.ReadOnly = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        LoadValues()
    End Sub
    Private Sub Frm_GenStatus_9500N_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub
End Class

''' <summary>
''' The event log (More False) or the extended event log (More True): Read and Clear hand the
''' command to Main_BigCycle; the list is filled from EventRecord when the read raises its over
''' event and emptied when the clear raises its event. In the extended log a double click on a
''' record reads its 60 snapshots (MoreEventRecord) into the lower list.
''' </summary>
Public Class Frm_EventLog_9500N
    Inherits Form

    Friend WithEvents Btn_Read As New Button
    Friend WithEvents Btn_Clear As New Button
    Friend WithEvents ListView1 As New ListView
    Friend ListView2 As New ListView
    Private ReadOnly More As Boolean

    Public Sub New(ByVal More As Boolean)
        Me.More = More
        Btn_Read.Text = Info(ParaSet_9500N.info_Text.读取历史记录)
        Btn_Read.SetBounds(8, 8, 140, 26)
        Btn_Clear.Text = Info(ParaSet_9500N.info_Text.清除历史记录)
        Btn_Clear.SetBounds(156, 8, 140, 26)
        For Each lv As ListView In {ListView1, ListView2}
            lv.View = View.Details
            lv.FullRowSelect = True
            lv.GridLines = True
        Next
        ListView1.SetBounds(8, 42, 780, If(More, 230, 480))
        ListView1.Columns.Add("No.", 50)
        ListView1.Columns.Add(Info(ParaSet_9500N.info_Text.事件类型), 130)
        ListView1.Columns.Add(Info(ParaSet_9500N.info_Text.事件), 220)
        ListView1.Columns.Add(Info(ParaSet_9500N.info_Text.日期), 100)
        ListView1.Columns.Add(Info(ParaSet_9500N.info_Text.时间), 90)
        ListView1.Columns.Add("", 180)
        ClientSize = New Size(796, 530)
        Controls.AddRange(New Control() {Btn_Read, Btn_Clear, ListView1})
        If More Then
            ListView2.SetBounds(8, 280, 780, 242)
            Dim Names() As String = If(Language = 0, ParaSet_9500N.Display_Item_C, If(Language = 2, ParaSet_9500N.Display_Item_TW, ParaSet_9500N.Display_Item_E))
            For Each Str As String In Names
                ListView2.Columns.Add(Str, 70)
            Next
            Controls.Add(ListView2)
            AddHandler ReadMoreOverEvent_Big, AddressOf ShowRecords
            AddHandler Clear_MoreEvent, AddressOf ClearRecords
            AddHandler ReadMoreOverEvent_Small, AddressOf ShowSnapshots
        Else
            AddHandler ReadOverEvent, AddressOf ShowRecords
            AddHandler Clear_Event, AddressOf ClearRecords
        End If
    End Sub

    Private Sub Btn_Read_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Read.Click
        Common.ProgressBar.Value = 0
        Common.ProgressBar.Visible = True
        If More Then
            ComCmd.ReadMoreEventLog_Big = True
        Else
            ComCmd.ReadEventLog = True
        End If
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Clear.Click
        If More Then
            ComCmd.ClrMoreEventLog = True
        Else
            ComCmd.ClrEventLog = True
        End If
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick
        If Not More OrElse ListView1.SelectedIndices.Count = 0 Then Exit Sub
        MoreEventRecord_SmallAddr = EventRecord(ListView1.SelectedIndices(0)).MoreEvent_SmallAddr
        ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Public Sub ShowRecords()
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            Dim item As New ListViewItem(CStr(i + 1))
            item.SubItems.Add(EventRecord(i).EventType)
            item.SubItems.Add(EventRecord(i).EventItem)
            item.SubItems.Add(EventRecord(i).EventDate)
            item.SubItems.Add(EventRecord(i).EventTime)
            item.SubItems.Add(EventRecord(i).Remark)
            ListView1.Items.Add(item)
        Next
    End Sub

    Public Sub ShowSnapshots()
        ListView2.Items.Clear()
        If MoreEventRecord Is Nothing Then Exit Sub
        For Each r As _MoreEventRecord In MoreEventRecord
            ListView2.Items.Add(New ListViewItem(New String() {r.市电UA, r.市电UB, r.市电UC, r.市电UAB, r.市电UBC, r.市电UCA, r.市电频率,
                r.发电UA, r.发电UB, r.发电UC, r.发电UAB, r.发电UBC, r.发电UCA, r.发电频率, r.A相电流, r.B相电流, r.C相电流,
                r.水温温度值, r.油压值, r.液位值, r.转速, r.电池电压, r.有功功率, r.无功功率}))
        Next
    End Sub

    Private Sub ClearRecords()
        EventRecord = New _EventRecord() {}
        MoreEventRecord = New _MoreEventRecord() {}
        ShowRecords()
    End Sub

    Private Sub Frm_EventLog_9500N_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler ReadMoreOverEvent_Big, AddressOf ShowRecords
        RemoveHandler Clear_MoreEvent, AddressOf ClearRecords
        RemoveHandler ReadMoreOverEvent_Small, AddressOf ShowSnapshots
        RemoveHandler ReadOverEvent, AddressOf ShowRecords
        RemoveHandler Clear_Event, AddressOf ClearRecords
    End Sub
End Class
