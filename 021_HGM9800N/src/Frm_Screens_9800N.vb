' The HPC9800 screens the tree opens that the source does not hold: the settings pages show the
' registers of their block(s) (see Initvalue_9800N) in the shared register-list form, the monitor
' pages the live data, the event page the event area.

''' <summary>A settings page: reloads from its blocks after a read or a file load, stores into them otherwise.</summary>
Public Class Frm_RegList_9800N
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray RegBlocks() As BigConfig)
        MyBase.New(CType(RegBlocks, Object()))
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Module : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1600)
    End Sub
End Class
Public Class Frm_Mains : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class
Public Class Frm_Mains_V : Inherits Frm_Mains
End Class
Public Class Frm_Mains_F : Inherits Frm_Mains
End Class
Public Class Frm_Mains_Current : Inherits Frm_Mains
End Class
Public Class Frm_MainsSync : Inherits Frm_Mains
End Class
Public Class Frm_Timer : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1100)
    End Sub
End Class
Public Class Frm_Engine : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1200)
    End Sub
End Class
Public Class Frm_Engine_V : Inherits Frm_Engine
End Class
Public Class Frm_Engine_R : Inherits Frm_Engine
End Class
Public Class Frm_Gens : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1300)
    End Sub
End Class
Public Class Frm_Gens_V : Inherits Frm_Gens
End Class
Public Class Frm_Gens_F : Inherits Frm_Gens
End Class
Public Class Frm_Loads_A : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1400)
    End Sub
End Class
Public Class Frm_Loads_kW : Inherits Frm_Loads_A
End Class
Public Class Frm_Switch : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1500)
    End Sub
End Class
Public Class Frm_TemperatureSensor : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
End Class
Public Class Frm_PressureSensor : Inherits Frm_TemperatureSensor
End Class
Public Class Frm_LevelSensor : Inherits Frm_TemperatureSensor
End Class
Public Class Frm_Programmable1 : Inherits Frm_TemperatureSensor
End Class
Public Class Frm_Programmable2 : Inherits Frm_TemperatureSensor
End Class
Public Class Frm_Input : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_2500)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_3000)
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
Public Class Frm_Start : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_1900)
    End Sub
End Class
Public Class Frm_Stop : Inherits Frm_Start
End Class
Public Class Frm_Maintenance : Inherits Frm_Start
End Class
''' <summary>Alternative configuration 1, 2 or 3 (indexInt 0 to 2): block 4000, 4100 or 4200.</summary>
Public Class Frm_Config : Inherits Frm_RegList_9800N
    Private _indexInt As Integer
    Public Sub New()
        MyBase.New(BigConfig_4000)
    End Sub
    Public Property indexInt As Integer
        Get
            Return _indexInt
        End Get
        Set(ByVal value As Integer)
            _indexInt = value
            Blocks = New Object() {New BigConfig() {BigConfig_4000, BigConfig_4100, BigConfig_4200}(value)}
            LoadValues()
        End Set
    End Property
End Class
Public Class Frm_1AutoSync : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_4300)
    End Sub
End Class
Public Class Frm_2SyncCheck : Inherits Frm_1AutoSync
End Class
Public Class Frm_3MultiSet : Inherits Frm_1AutoSync
End Class
Public Class Frm_4非重要负载设置 : Inherits Frm_1AutoSync
End Class
Public Class Frm_1MSC : Inherits Frm_1AutoSync
End Class
Public Class Frm_2SyncControl : Inherits Frm_1AutoSync
End Class
Public Class Frm_3LoadControl : Inherits Frm_1AutoSync
End Class
Public Class Frm_4LoadLevels : Inherits Frm_1AutoSync
End Class
Public Class Frm_5GOVAVR : Inherits Frm_1AutoSync
End Class
Public Class Frm_EXPEnable : Inherits Frm_RegList_9800N
    Public Sub New()
        MyBase.New(BigConfig_5000)
    End Sub
End Class
Public Class Frm_EXPInput9_16 : Inherits Frm_EXPEnable
End Class
Public Class Frm_EXPOutput : Inherits Frm_EXPEnable
End Class
Public Class Frm_ExpProgrammable3 : Inherits Frm_EXPEnable
End Class
Public Class Frm_ExpProgrammable4 : Inherits Frm_EXPEnable
End Class
Public Class Frm_ExpProgrammable5 : Inherits Frm_EXPEnable
End Class
Public Class Frm_ExpProgrammable6 : Inherits Frm_EXPEnable
End Class
Public Class Frm_UserPage_HGM9800N : Inherits Frm_Module
End Class

''' <summary>
''' The live data as the cycle last read them: the status words (from 0) and the monitor block
''' (from 47), shown again every second.
''' </summary>
Public Class Frm_Control
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Private ReadOnly Status As New BigConfig(New UShort(RealTimeByteData.Length - 1) {}, Addr_Status, RealTimeByteData.Length, "Status")
    Private ReadOnly Monitor As New BigConfig(New UShort(RealTimeData.Length - 1) {}, Addr_Monitor, RealTimeData.Length, "Monitor")
    Public Sub New()
        MyBase.New()
        Blocks = New Object() {Status, Monitor}
        Grid.ReadOnly = True
        ShowLive()
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return True
    End Function
    Private Sub ShowLive()
        For i As Integer = 0 To RealTimeByteData.Length - 1
            Status.ConfigList(i).IndataValue = RealTimeByteData(i)
        Next
        For i As Integer = 0 To RealTimeData.Length - 1
            Monitor.ConfigList(i).IndataValue = RealTimeData(i)
        Next
        LoadValues()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ShowLive()
    End Sub
    Private Sub Frm_Control_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub
End Class
Public Class Frm_Electric : Inherits Frm_Control
End Class
Public Class Frm_Sync : Inherits Frm_Control
End Class
Public Class Frm_E01_Monitor : Inherits Frm_Control
End Class

''' <summary>
''' Date, time and the accumulated data, read by the cycle while the page is open (ReadJZData) and
''' shown again every second.
''' </summary>
Public Class Frm_TimeAdjust
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Public Sub New()
        MyBase.New(BigConfig_Adjust)
        Grid.ReadOnly = True
        ComCmd.ReadJZData = True
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return True
    End Function
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        LoadValues()
    End Sub
    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadJZData = False
    End Sub
End Class
Public Class Frm_Calibrate_VoltCurrent : Inherits Frm_TimeAdjust
End Class

''' <summary>The event area (EventAddr, EventCount registers); opening it asks the cycle to read it.</summary>
Public Class Frm_Event
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_Event)
        Grid.ReadOnly = True
        ComCmd.ReadEventLog = True
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return True
    End Function
End Class
