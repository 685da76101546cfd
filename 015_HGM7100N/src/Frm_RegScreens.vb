' The HGM7100N screens the tree opens that this part has no form for: each shows the registers of
' its block, or of the part of a block it stands for, in the shared register-list form.

''' <summary>Registers Start to Start + Count - 1 of a block, the same Config objects.</summary>
Public Class RegRange
    Public Property ConfigList As List(Of Config)
    Public Sub New(ByVal Block As BigConfig, ByVal Start As Integer, ByVal Count As Integer)
        ConfigList = Block.ConfigList.GetRange(Start, Count)
    End Sub
End Class

''' <summary>A settings screen: reloads after a read or a file load, stores otherwise.</summary>
Public Class Frm_ConfigRegs
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        MyBase.New(RegBlocks)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>Module settings: block 1600.</summary>
Public Class Frm_Module
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_1600)
    End Sub
End Class

''' <summary>Mains (HGM7120N): block 1000.</summary>
Public Class Frm_Mains
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

''' <summary>Generator voltage: the over and under voltage shutdowns and warnings of block 1300.</summary>
Public Class Frm_Gens_V
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1300, 9, 6), New RegRange(BigConfig_1300, 21, 8))
    End Sub
End Class

''' <summary>Generator frequency: the over and under frequency shutdowns and warnings of block 1300.</summary>
Public Class Frm_Gens_F
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1300, 15, 6), New RegRange(BigConfig_1300, 29, 8))
    End Sub
End Class

''' <summary>Timers: block 1100.</summary>
Public Class Frm_Timer
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_1100)
    End Sub
End Class

''' <summary>Engine options of block 1200: type, flywheel teeth, crank attempts and crank success.</summary>
Public Class Frm_Engine
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1200, 0, 2), New RegRange(BigConfig_1200, 33, 6))
    End Sub
End Class

''' <summary>Battery voltage and charge failure: registers 20 to 32 of block 1200.</summary>
Public Class Frm_Engine_V
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1200, 20, 13))
    End Sub
End Class

''' <summary>Rated speed and the speed protections: registers 2 to 19 of block 1200.</summary>
Public Class Frm_Engine_R
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1200, 2, 18))
    End Sub
End Class

''' <summary>Dummy load, beside the load settings: block 1400.</summary>
Public Class Frm_5DummyLoad
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_1400)
    End Sub
End Class

''' <summary>Breaker settings: block 1500.</summary>
Public Class Frm_Switch
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_1500)
    End Sub
End Class

''' <summary>The five sensors take 43 registers each of block 2000, in the tree's order.</summary>
Public Class Frm_TemperatureSensor
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_2000, 0, 43))
    End Sub
End Class

Public Class Frm_PressureSensor
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_2000, 43, 43))
    End Sub
End Class

Public Class Frm_LevelSensor
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_2000, 86, 43))
    End Sub
End Class

Public Class Frm_Programmable1
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_2000, 129, 43))
    End Sub
End Class

Public Class Frm_Programmable2
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_2000, 172, 43))
    End Sub
End Class

''' <summary>Digital inputs: block 2500.</summary>
Public Class Frm_Input
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_2500)
    End Sub
End Class

''' <summary>Relay outputs: registers 0 to 19 of block 3000, two an output.</summary>
Public Class Frm_Output
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_3000, 0, 20))
    End Sub
End Class

''' <summary>
''' User defined time output N (Label16's text, 1 to 6): five registers of block 3000 from
''' 20 + 5 × (N − 1).
''' </summary>
Public Class Frm_Out_Delay_User
    Inherits Frm_ConfigRegs
    Public WithEvents Label16 As New Label
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_3000, 20, 5))
    End Sub
    Private Sub Label16_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Label16.TextChanged
        Blocks = {New RegRange(BigConfig_3000, 20 + 5 * (CInt(Val(Label16.Text)) - 1), 5)}
        LoadValues()
    End Sub
End Class

''' <summary>
''' User defined combined outputs 2 × baseIndex − 1 and 2 × baseIndex (baseIndex 1 to 3): twelve
''' registers of block 3000 from 50 + 12 × (baseIndex − 1).
''' </summary>
Public Class Frm_Out_Relay_Com
    Inherits Frm_ConfigRegs
    Private _baseIndex As Integer = 1
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_3000, 50, 12))
    End Sub
    Public Property baseIndex As Integer
        Get
            Return _baseIndex
        End Get
        Set(ByVal value As Integer)
            _baseIndex = value
            Blocks = {New RegRange(BigConfig_3000, 50 + 12 * (value - 1), 12)}
            LoadValues()
        End Set
    End Property
End Class

''' <summary>Scheduled not run: registers 11 to 17 of block 1900.</summary>
Public Class Frm_Stop
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1900, 11, 7))
    End Sub
End Class

''' <summary>Maintenance: registers 8 to 10 and 82 to 93 of block 1900.</summary>
Public Class Frm_Maintenance
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(New RegRange(BigConfig_1900, 8, 3), New RegRange(BigConfig_1900, 82, 12))
    End Sub
End Class

''' <summary>Alternative configuration indexInt + 1 (indexInt 0 to 2): block 4000, 4100 or 4200.</summary>
Public Class Frm_OptionalConfig
    Inherits Frm_ConfigRegs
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
            Blocks = {New BigConfig() {BigConfig_4000, BigConfig_4100, BigConfig_4200}(value)}
            LoadValues()
        End Set
    End Property
End Class

''' <summary>Network: block 4600.</summary>
Public Class Frm_Network
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_4600)
    End Sub
End Class

''' <summary>Cloud: block 4700.</summary>
Public Class Frm_Cloud
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_4700)
    End Sub
End Class

''' <summary>The user page setting (main page display) is in the module block 1600.</summary>
Public Class Frm_UserPage_HGM7100N
    Inherits Frm_ConfigRegs
    Public Sub New()
        MyBase.New(BigConfig_1600)
    End Sub
End Class

''' <summary>
''' The live status words and monitor values as Main_BigCycle last read them, shown again every
''' second. While one is open the cycle serves requests at once and refreshes the shown config
''' blocks (ComCmd.ReadMonitorData).
''' </summary>
Public Class Frm_LiveRegs
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Public Sub New()
        MyBase.New(BigConfig_JianKong, BigConfig_Monitor)
        Grid.ReadOnly = True
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return True
    End Function
    Private Sub Frm_LiveRegs_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ComCmd.ReadMonitorData = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        LoadValues()
    End Sub
    Private Sub Frm_LiveRegs_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub
End Class

Public Class Frm_GenStatus
    Inherits Frm_LiveRegs
End Class

Public Class Frm_Control
    Inherits Frm_LiveRegs
End Class

Public Class Frm_Electric
    Inherits Frm_LiveRegs
End Class

Public Class Frm_Event
    Inherits Frm_LiveRegs
End Class

Public Class Frm_DataAnalysis
    Inherits Frm_LiveRegs
End Class

Public Class Frm_TimeAdjust
    Inherits Frm_LiveRegs
End Class

Public Class Frm_Calibrate_VoltCurrent
    Inherits Frm_LiveRegs
End Class
