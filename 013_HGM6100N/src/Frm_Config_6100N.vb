''' <summary>
''' Settings screens of the 6100N tree, one a register block (see Mod_Enum_6100N); each reloads
''' from its block after a read and stores into it otherwise.
''' </summary>
Public Class Frm_Config1000_6100N
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
    ''' <summary>
    ''' Returning the shared ReadValueFlag lets the base list tell a refresh that follows a read,
    ''' which reloads from the block, from any other refresh, which stores the screen's edits into
    ''' it.
    ''' </summary>
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Config1106_6100N
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1106)
    End Sub
    ''' <summary>
    ''' Same rule as the 1000 screen. Only the block passed to the base constructor differs between
    ''' these four classes.
    ''' </summary>
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Config2000_6100N
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Config2070_6100N
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_2070)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>The live data (registers 0 to 114) as Main_BigCycle last read them, in the shared live list.</summary>
Public Class Frm_GenStatus_6100N
    Inherits NorleNix.Frm_LiveList
    Public Sub New()
        ' A lambda is passed rather than the array itself, so the list fetches RealTimeData at
        ' each refresh and still sees it if the array is later replaced.
        MyBase.New(Function() RealTimeData, Addr_Monitor)
    End Sub
End Class

''' <summary>
''' The event log: Read and Clear hand the command to Main_BigCycle; the list is filled from
''' EventRecord when ReadEventlog raises ReadOverEvent and emptied on Clear_Event.
''' </summary>
Public Class Frm_EventLog_6100N
    Inherits Form

    ''' <summary>
    ''' WithEvents is needed for the Handles clauses of the two click handlers. The list view has no
    ''' handlers, so it is declared without it.
    ''' </summary>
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
        ListView1.SetBounds(8, 42, 780, 480)
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.Columns.Add("No.", 50)
        ListView1.Columns.Add(Info(info_Text.事件类型), 130)
        ListView1.Columns.Add(Info(info_Text.事件), 220)
        ListView1.Columns.Add(Info(info_Text.日期), 100)
        ListView1.Columns.Add(Info(info_Text.时间), 90)
        ClientSize = New Size(796, 530)
        Controls.AddRange(New Control() {Btn_Read, Btn_Clear, ListView1})
        ' These events outlive the form, so the handlers attached here must be detached in
        ' FormClosed. Otherwise the closed form would still be called.
        AddHandler ReadOverEvent, AddressOf ShowRecords
        AddHandler Clear_Event, AddressOf ClearRecords
        ' Fills the list at once from records already held, for example from a read made before
        ' this screen was opened.
        ShowRecords()
    End Sub

    Private Sub Btn_Read_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Read.Click
        ' The bar restarts at zero and is shown before the command flag is raised.
        Common.ProgressBar.Value = 0
        Common.ProgressBar.Visible = True
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Clear.Click
        ' No list change here; the records are emptied only when Clear_Event is raised.
        ComCmd.ClrEventLog = True
    End Sub

    Public Sub ShowRecords()
        ListView1.Items.Clear()
        ' Nothing and an empty array both leave an empty list.
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            ' Rows are numbered from one, so the record at index 0 shows as "1".
            Dim item As New ListViewItem(CStr(i + 1))
            item.SubItems.Add(EventRecord(i).EventType)
            item.SubItems.Add(EventRecord(i).EventItem)
            item.SubItems.Add(EventRecord(i).EventDate)
            item.SubItems.Add(EventRecord(i).EventTime)
            ListView1.Items.Add(item)
        Next
    End Sub

    Private Sub ClearRecords()
        ' An empty array rather than Nothing, so Length stays usable afterwards.
        EventRecord = New _EventRecord() {}
        ShowRecords()
    End Sub

    Private Sub Frm_EventLog_6100N_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The handlers are removed through the same method delegates that were added, so the
        ' removal matches them.
        RemoveHandler ReadOverEvent, AddressOf ShowRecords
        RemoveHandler Clear_Event, AddressOf ClearRecords
    End Sub
End Class
