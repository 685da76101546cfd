' The PCC95 screens the tree opens that the source does not hold: the settings pages show the
' registers of their block(s) (see Initvalue_PCC95) in the shared register-list form, the monitor
' pages the live data, the event and adjustment pages the tables the cycle reads while they are open.

''' <summary>A settings page: reloads from its blocks after a read or a file load, stores into them otherwise.</summary>
Public Class Frm_RegList_PCC95
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray RegBlocks() As BigConfig)
        MyBase.New(CType(RegBlocks, Object()))
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Module : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Module)
    End Sub
End Class
Public Class Frm_Network : Inherits Frm_Module
End Class
Public Class Frm_UserPage_HGM9800N : Inherits Frm_Module
End Class
Public Class Frm_DefXY : Inherits Frm_Module
End Class
Public Class Frm_Bus : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Bus)
    End Sub
End Class
Public Class Frm_Bus_V : Inherits Frm_Bus
End Class
Public Class Frm_Bus_F : Inherits Frm_Bus
End Class
Public Class Frm_Timer : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Timer)
    End Sub
End Class
Public Class Frm_Battery_Volt : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Battery)
    End Sub
End Class
Public Class Frm_PCS_V : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_PCS)
    End Sub
End Class
Public Class Frm_PCS_F : Inherits Frm_PCS_V
End Class
Public Class Frm_Load_A : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Load)
    End Sub
End Class
Public Class Frm_Load_kW : Inherits Frm_Load_A
End Class
Public Class Frm_Switch : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Switch)
    End Sub
End Class
Public Class Frm_Programmable1 : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Programmable2 : Inherits Frm_Programmable1
End Class
Public Class Frm_Programmable3 : Inherits Frm_Programmable1
End Class
Public Class Frm_Programmable4 : Inherits Frm_Programmable1
End Class
Public Class Frm_Programmable5 : Inherits Frm_Programmable1
End Class
Public Class Frm_Input : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Input)
    End Sub
End Class
Public Class Frm_MoreInput : Inherits Frm_Input
End Class
Public Class Frm_Output : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Output)
    End Sub
End Class
''' <summary>Custom period output 1 to 6; the tree puts the output number in Label16.</summary>
Public Class Frm_Out_Delay_User : Inherits Frm_Output
    Friend Label16 As New Label
End Class
''' <summary>Custom combined outputs 1-2, 3-4 or 5-6; baseIndex is the pair's number (1 to 3).</summary>
Public Class Frm_Out_Relay_Com : Inherits Frm_Output
    Public baseIndex As Integer
End Class
''' <summary>Alternative configuration 1, 2 or 3 (indexInt 0 to 2): block Content1, Content2 or Content3.</summary>
Public Class Frm_Config : Inherits Frm_RegList_PCC95
    Private _indexInt As Integer
    Public Sub New()
        MyBase.New(BigConfig_Content1)
    End Sub
    Public Property indexInt As Integer
        Get
            Return _indexInt
        End Get
        Set(ByVal value As Integer)
            _indexInt = value
            Blocks = New Object() {New BigConfig() {BigConfig_Content1, BigConfig_Content2, BigConfig_Content3}(value)}
            LoadValues()
        End Set
    End Property
End Class
Public Class Frm_SyncCheck : Inherits Frm_RegList_PCC95
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_PowerControl : Inherits Frm_SyncCheck
End Class
Public Class Frm_MultiSet : Inherits Frm_SyncCheck
End Class

''' <summary>
''' A page of values the cycle reads: asks for them while open (Request, when given) and shows
''' them again every second.
''' </summary>
Public Class Frm_LiveList_PCC95
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Private ReadOnly Request As Action(Of Boolean)
    Public Sub New(ByVal Request As Action(Of Boolean), ByVal ParamArray RegBlocks() As BigConfig)
        MyBase.New(CType(RegBlocks, Object()))
        Me.Request = Request
        Grid.ReadOnly = True
        If Request IsNot Nothing Then Request(True)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return True
    End Function
    Protected Overridable Sub ShowLive()
        LoadValues()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ShowLive()
    End Sub
    Private Sub Frm_LiveList_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        If Request IsNot Nothing Then Request(False)
    End Sub
End Class

''' <summary>The live data as the cycle last read them: the status words and the monitor block.</summary>
Public Class Frm_Control
    Inherits Frm_LiveList_PCC95
    Private Shared Status As New BigConfig(New UShort(RealTimeByteData.Length - 1) {}, Addr_JianKong, RealTimeByteData.Length, "Status")
    Private Shared Monitor As New BigConfig(New UShort(RealTimeData.Length - 1) {}, Addr_Monitor, RealTimeData.Length, "Monitor")
    Public Sub New()
        MyBase.New(Nothing, Status, Monitor)
        ShowLive()
    End Sub
    Protected Overrides Sub ShowLive()
        For i As Integer = 0 To RealTimeByteData.Length - 1
            Status.ConfigList(i).IndataValue = RealTimeByteData(i)
        Next
        For i As Integer = 0 To RealTimeData.Length - 1
            Monitor.ConfigList(i).IndataValue = RealTimeData(i)
        Next
        LoadValues()
    End Sub
End Class
Public Class Frm_Monitor1 : Inherits Frm_Control
End Class
Public Class Frm_DataAnalysis : Inherits Frm_Control
End Class

''' <summary>Date, time and the accumulated data, read by the cycle while the page is open (ReadJZData).</summary>
Public Class Frm_TimeAdjust : Inherits Frm_LiveList_PCC95
    Public Sub New()
        MyBase.New(Sub(v) ComCmd.ReadJZData = v, BigConfig_Adjust)
    End Sub
End Class
Public Class Frm_Calibrate_VoltCurrent : Inherits Frm_TimeAdjust
End Class

''' <summary>The event table, read by the cycle while the page is open (ReadMoreEventLog_Big).</summary>
Public Class Frm_Event : Inherits Frm_LiveList_PCC95
    Public Sub New()
        MyBase.New(Sub(v) ComCmd.ReadMoreEventLog_Big = v, BigConfig_Event)
    End Sub
End Class

''' <summary>
''' The PLC program the last file or read brought, one row a logic line (16 bytes in hex). The
''' tree shows the one default instance.
''' </summary>
Public Class Frm_PLC
    Inherits Form
    Friend ListBox1 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

    Public Sub New()
        Controls.Add(ListBox1)
    End Sub

    Private Sub Frm_PLC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load, Me.EnabledChanged
        ListBox1.Items.Clear()
        For i As Integer = 0 To PLC_Count - 1
            Dim b(15) As String
            For j As Integer = 0 To 15
                b(j) = Hex(PLC_Logic_Data(i, j)).PadLeft(2, "0"c)
            Next
            ListBox1.Items.Add(Format(i + 1, "000") & ": " & String.Join(" ", b))
        Next
    End Sub
End Class
