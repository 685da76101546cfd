' The HGM8510 screens the tree opens that no part holds, in their plainest form: the shared
' register-list screen (NorleNix.Frm_RegList) showing the block(s) each name points to. They reload
' when a read finishes (ReadValueFlag) and store their values otherwise. The monitor pages show the
' live words the polling cycle reads and refresh themselves.

''' <summary>A configuration screen of this controller: reloads after a read, stores otherwise.</summary>
Public Class Frm_ConfigList_8510
    Inherits NorleNix.Frm_RegList

    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        MyBase.New(RegBlocks)
    End Sub

    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>
''' Words of a live array (fetched afresh on each access, as the reads replace the arrays) as a
''' register block: Address is the word's register, IndataValue its value.
''' </summary>
Public Class LiveBlock
    Public ConfigList As New List(Of LiveWord)

    Public Sub New(ByVal Data As Func(Of Array), ByVal Count As Integer, ByVal Address As Integer)
        For i As Integer = 0 To Count - 1
            ConfigList.Add(New LiveWord(Data, i, Address + i))
        Next
    End Sub
End Class

Public Class LiveWord
    Public Address As Integer
    Private ReadOnly Data As Func(Of Array)
    Private ReadOnly Index As Integer

    Public Sub New(ByVal Data As Func(Of Array), ByVal Index As Integer, ByVal Address As Integer)
        Me.Data = Data
        Me.Index = Index
        Me.Address = Address
    End Sub

    ''' <summary>0 while the array is not there yet; a value stored then is dropped.</summary>
    Public Property IndataValue As Long
        Get
            Dim d As Array = Data()
            If d Is Nothing OrElse Index >= d.Length Then Return 0
            Return CLng(d.GetValue(Index))
        End Get
        Set(ByVal value As Long)
            Dim d As Array = Data()
            If d IsNot Nothing AndAlso Index < d.Length Then d.SetValue(Convert.ChangeType(value, d.GetType().GetElementType()), Index)
        End Set
    End Property
End Class

''' <summary>A page of live words: it asks the polling cycle for them and shows them twice a second.</summary>
Public Class Frm_MonitorList_8510
    Inherits NorleNix.Frm_RegList

    Private WithEvents Tmr As New Timer With {.Interval = 500, .Enabled = True}

    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        MyBase.New(RegBlocks)
    End Sub

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        ComCmd.ReadMonitorData = True
        If Not Visible Or Grid.IsCurrentCellInEditMode Then Return
        Dim i As Integer = 0
        For Each b In Blocks
            For Each c In b.ConfigList
                If i < Grid.Rows.Count AndAlso Not Equals(Grid.Rows(i).Cells(1).Value, c.IndataValue) Then Grid.Rows(i).Cells(1).Value = c.IndataValue
                i += 1
            Next
        Next
    End Sub

    Private Sub Frm_MonitorList_8510_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Tmr.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub
End Class

''' <summary>Module settings (1600 block).</summary>
Public Class Frm_Module
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Module)
    End Sub
End Class

''' <summary>Mains settings (1000 block), also its voltage, frequency, current and decoupling pages.</summary>
Public Class Frm_Mains
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class

Public Class Frm_Mains_V
    Inherits Frm_Mains
End Class

Public Class Frm_Mains_F
    Inherits Frm_Mains
End Class

Public Class Frm_Mains_Current
    Inherits Frm_Mains
End Class

Public Class Frm_MainsSync
    Inherits Frm_Mains
End Class

''' <summary>Engine settings (1200 block), also its battery, speed and ECU pages.</summary>
Public Class Frm_Engine
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Engine)
    End Sub
End Class

Public Class Frm_Engine_Volt
    Inherits Frm_Engine
End Class

Public Class Frm_Engine_Speed
    Inherits Frm_Engine
End Class

Public Class Frm_ECUPara
    Inherits Frm_Engine
End Class

''' <summary>Generator settings (1300 block), also its voltage and frequency pages.</summary>
Public Class Frm_Gens
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Gen)
    End Sub
End Class

Public Class Frm_Gens_V
    Inherits Frm_Gens
End Class

Public Class Frm_Gens_F
    Inherits Frm_Gens
End Class

''' <summary>Load settings (1400 block): the generator current and power pages.</summary>
Public Class Frm_Loads_A
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Load)
    End Sub
End Class

Public Class Frm_Loads_kW
    Inherits Frm_Loads_A
End Class

''' <summary>Switch settings (1500 block).</summary>
Public Class Frm_Switch
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Switch)
    End Sub
End Class

''' <summary>The ECU water temperature and oil pressure sensors, in the sensor settings (2000 block).</summary>
Public Class Frm_ECUWaterTemp
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class

Public Class Frm_ECUOilPress
    Inherits Frm_ECUWaterTemp
End Class

''' <summary>
''' A user period output, in the output settings (3000 block); the tree puts the output's number in
''' Label16.
''' </summary>
Public Class Frm_Out_Delay_User
    Inherits Frm_ConfigList_8510
    Friend Label16 As New Label With {.Dock = DockStyle.Top}
    Public Sub New()
        MyBase.New(BigConfig_Output)
        Controls.Add(Label16)
    End Sub
End Class

''' <summary>Scheduled run and not-run (1700 block).</summary>
Public Class Frm_Start
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Start)
    End Sub
End Class

Public Class Frm_Stop
    Inherits Frm_Start
End Class

''' <summary>An alternative configuration: indexInt 0, 1 or 2 shows the 4000, 4100 or 4200 block.</summary>
Public Class Frm_Config
    Inherits Frm_ConfigList_8510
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
            Blocks = New Object() {If(value = 2, BigConfig_Content3, If(value = 1, BigConfig_Content2, BigConfig_Content1))}
            LoadValues()
        End Set
    End Property
End Class

''' <summary>Synchronising settings (4300 block): every page of the Sync and calibration nodes.</summary>
Public Class Frm_1AutoSync
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class

Public Class Frm_2SyncCheck
    Inherits Frm_1AutoSync
End Class

Public Class Frm_3MultiSet
    Inherits Frm_1AutoSync
End Class

Public Class Frm_4LoadShedding
    Inherits Frm_1AutoSync
End Class

Public Class Frm_5DummyLoad
    Inherits Frm_1AutoSync
End Class

Public Class Frm_6HeavyLoad
    Inherits Frm_1AutoSync
End Class

Public Class Frm_1MSC
    Inherits Frm_1AutoSync
End Class

Public Class Frm_5GOVAVR
    Inherits Frm_1AutoSync
End Class

''' <summary>The AIN8 expansion module (8100 block).</summary>
Public Class Frm_AIN8_Basic
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN8)
    End Sub
End Class

''' <summary>The second AIN24 expansion module (7498 block).</summary>
Public Class Frm_AIN24_2_Basic
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN24_2)
    End Sub
End Class

''' <summary>The controller's clock and counters, in the module settings (1600 block).</summary>
Public Class Frm_TimeAdjust
    Inherits Frm_Module
End Class

''' <summary>The user's display coordinates (6400 block).</summary>
Public Class Frm_DefXY1
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_DefineXY)
    End Sub
End Class

''' <summary>The user's bus definition (8600 block).</summary>
Public Class Frm_CustomBus
    Inherits Frm_ConfigList_8510
    Public Sub New()
        MyBase.New(BigConfig_DefineBus)
    End Sub
End Class

''' <summary>The live data (411 words from 155).</summary>
Public Class Frm_Monitor1
    Inherits Frm_MonitorList_8510
    Public Sub New()
        MyBase.New(New LiveBlock(Function() RealTimeData, 411, Addr_Monitor))
    End Sub
End Class

''' <summary>The alarm words (155 words from 0).</summary>
Public Class Frm_Monitor2
    Inherits Frm_MonitorList_8510
    Public Sub New()
        MyBase.New(New LiveBlock(Function() RealTimeByteData, 155, Addr_Alarm))
    End Sub
End Class

''' <summary>The expansion modules' live words.</summary>
Public Class Frm_EXPMonitor
    Inherits Frm_MonitorList_8510
    Public Sub New()
        MyBase.New(New LiveBlock(Function() RealTimeDateExp, 13, Addr_Monitor_Exp))
    End Sub
End Class

''' <summary>The AIN24 modules' readings, in the live data.</summary>
Public Class Frm_AIN24_Monitor
    Inherits Frm_Monitor1
End Class

''' <summary>The harmonics (708 words), read while the page is open.</summary>
Public Class Frm_XieBo
    Inherits Frm_MonitorList_8510
    Public Sub New()
        MyBase.New(New LiveBlock(Function() RealXBData, 708, Addr_Monitor_XB))
        ComCmd_Loc.ReadXBData = True
    End Sub

    Private Sub Frm_XieBo_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ComCmd_Loc.ReadXBData = False
    End Sub
End Class
