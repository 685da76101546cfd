''' <summary>
''' The HGM9000 screens the tree opens that no part holds, in their plainest form: the shared
''' register-list screen showing the configuration words (IndataConfig, by register address) of the
''' block(s) each names, the blocks as ReadModConfig reads them and the sibling parts split them.
''' They reload when a read finishes (ReadWriteFlag) and store their values otherwise. The monitor
''' pages show the live words and refresh themselves; the calibration pages show the words the
''' calibration read fills.
''' </summary>
Module Mod_RegScreens
    Public Function Cfg(ByVal First As Integer, ByVal Last As Integer) As RegBlock
        Return New RegBlock(Function() IndataConfig, First, Last, -1)
    End Function

    ''' <summary>The AIN24 modules' words: the HGM9530/9540 hold them after the MPU(CAN) models' place.</summary>
    Public Function AIN24() As RegBlock
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then Return Cfg(2976, 3321)
        Return Cfg(2616, 2975)
    End Function

    Public Function RealTime() As RegBlock
        Return New RegBlock(Function() RealTimeData, 0, 265, JianKongAddr)
    End Function
End Module

''' <summary>
''' Words of a register array (fetched afresh on each access, as reads replace the arrays) as a
''' register block: Address is the word's register, IndataValue its value.
''' </summary>
Public Class RegBlock
    Public ConfigList As New List(Of RegWord)

    ''' <summary>Address -1 takes each configuration word's own register address.</summary>
    Public Sub New(ByVal Data As Func(Of Array), ByVal First As Integer, ByVal Last As Integer, ByVal Address As Integer)
        For i As Integer = First To Last
            ConfigList.Add(New RegWord(Data, i, IIf(Address < 0, ConfigAddress(i), Address + i - First)))
        Next
    End Sub
End Class

Public Class RegWord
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

''' <summary>A configuration screen: reloads after a read, stores its values before a write.</summary>
Public Class Frm_ConfigReg
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray Blocks() As Object)
        MyBase.New(Blocks)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadWriteFlag
    End Function
End Class

''' <summary>A page of read values: it reloads them twice a second.</summary>
Public Class Frm_MonitorReg
    Inherits NorleNix.Frm_RegList
    Private WithEvents Tmr As New Timer With {.Interval = 500, .Enabled = True}
    Public Sub New(ByVal ParamArray Blocks() As Object)
        MyBase.New(Blocks)
    End Sub
    ''' <summary>Puts the values read since into the rows.</summary>
    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        If Visible Then LoadValues()
    End Sub
End Class

''' <summary>The module settings (1600 block).</summary>
Public Class Frm_Module
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(149, 158))
    End Sub
End Class

''' <summary>The mains settings (1000 block).</summary>
Public Class Frm_Mains
    Inherits Frm_ConfigReg
    ''' <summary>The page options the tree sets for the voltage and frequency pages.</summary>
    Friend Panel1 As New Panel
    Friend Panel2 As New Panel
    Friend Panel7 As New Panel
    Friend Panel8 As New Panel
    Friend CheckBox3 As New CheckBox
    Friend CheckBox4 As New CheckBox
    Friend GroupBox2 As New GroupBox
    Friend FlowLayoutPanel1 As New FlowLayoutPanel
    Public Sub New()
        MyBase.New(Cfg(0, 25))
    End Sub
End Class

''' <summary>Mains decoupling, in the mains settings (1000 block).</summary>
Public Class FrmMainSync
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(0, 25))
    End Sub
End Class

''' <summary>The mains current and power, in the mains settings (1000 block).</summary>
Public Class Frm_MainsCurrent
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(0, 25))
    End Sub
End Class

''' <summary>The mains over current, in the mains settings (1000 block).</summary>
Public Class FrmMains1
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(0, 25))
    End Sub
End Class

''' <summary>The timers (1100 block).</summary>
Public Class Frm_StateDelay
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(26, 38))
    End Sub
End Class

''' <summary>The engine settings (1200 block).</summary>
Public Class Frm_Engine
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(39, 82))
    End Sub
End Class

''' <summary>The ECU data settings, in the engine settings (1200 block).</summary>
Public Class Frm_Engine_ECUSet
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(39, 82))
    End Sub
End Class

''' <summary>The battery voltage, in the engine settings (1200 block).</summary>
Public Class Frm_Volt
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(39, 82))
    End Sub
End Class

''' <summary>The speed settings, in the engine settings (1200 block).</summary>
Public Class Frm_Engine_Speed
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(39, 82))
    End Sub
End Class

''' <summary>The generator (or bus) settings (1300 block).</summary>
Public Class Frm_Gens
    Inherits Frm_ConfigReg
    ''' <summary>The page options the tree sets for the voltage and frequency pages.</summary>
    Friend Panel1 As New Panel
    Friend Panel2 As New Panel
    Friend CheckBox3 As New CheckBox
    Friend CheckBox4 As New CheckBox
    Friend CheckBox7 As New CheckBox
    Friend CheckBox8 As New CheckBox
    Public Sub New()
        MyBase.New(Cfg(83, 121))
    End Sub
End Class

''' <summary>The generator current and load sync, in the generator settings (1300 block).</summary>
Public Class Frm_GensCurrent
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(83, 121))
    End Sub
End Class

''' <summary>The generator power and load sharing, in the generator settings (1300 block).</summary>
Public Class Frm_GensPower
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(83, 121))
    End Sub
End Class

''' <summary>The load settings (1400 block).</summary>
Public Class Frm_Loads
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(122, 140))
    End Sub
End Class

''' <summary>The HGM9120 load settings (1400 block).</summary>
Public Class Frm_Loads_HGM9120
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(122, 140))
    End Sub
End Class

''' <summary>The HGM9310MPU/9320MPU load settings (1400 block).</summary>
Public Class Frm_Loads_HGM9300MPU
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(122, 140))
    End Sub
End Class

''' <summary>Load shedding, in the load settings (1400 block).</summary>
Public Class 非重要负载设置
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(122, 140))
    End Sub
End Class

''' <summary>Load control, in the load settings (1400 block).</summary>
Public Class Frm_LoadControl
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(122, 140))
    End Sub
End Class

''' <summary>The load levels, in the load settings (1400 block).</summary>
Public Class Frm_LoadLevels
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(122, 140))
    End Sub
End Class

''' <summary>The GSM settings (1700 block, the site text from word 215).</summary>
Public Class Frm_GSM
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(159, 265))
    End Sub
End Class

''' <summary>Scheduled run (1900 block).</summary>
Public Class Frm_Start
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(266, 283))
    End Sub
End Class

''' <summary>Scheduled not run, in the schedule (1900 block).</summary>
Public Class Frm_Stop
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(266, 283))
    End Sub
End Class

''' <summary>Maintenance, in the schedule (1900 block).</summary>
Public Class Frm_Maintenance
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(266, 283))
    End Sub
End Class

''' <summary>The temperature sensor, in the sensors (2000 block).</summary>
Public Class Frm_Sensor_Temp
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(284, 510))
    End Sub
End Class

''' <summary>The pressure sensor, in the sensors (2000 block).</summary>
Public Class Frm_Sensor_Oil
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(284, 510))
    End Sub
End Class

''' <summary>The fuel level sensor, in the sensors (2000 block).</summary>
Public Class Frm_Sensor_Level
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(284, 510))
    End Sub
End Class

''' <summary>The oil temperature sensor, in the sensors (2000 block).</summary>
Public Class Frm_Sensor_OilTemp
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(284, 510))
    End Sub
End Class

''' <summary>The canopy temperature sensor, in the sensors (2000 block).</summary>
Public Class Frm_Sensor_CanopyTemp
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(284, 510))
    End Sub
End Class

''' <summary>A flexible sensor, in the sensors (2000 block).</summary>
Public Class Frm_Sensor1
    Inherits Frm_ConfigReg
    ''' <summary>The sensor the tree names.</summary>
    Friend GroupBox1 As New GroupBox
    Public Sub New()
        MyBase.New(Cfg(284, 510))
    End Sub
End Class

''' <summary>The digital inputs (2500 block, 15 words an input from 511).</summary>
Public Class Frm_Input
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(511, 705))
    End Sub
End Class

''' <summary>The HGM9120 digital inputs (2500 block).</summary>
Public Class Frm_Input_9120
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(511, 705))
    End Sub
End Class

''' <summary>Digital inputs 9 to 13 (2500 block).</summary>
Public Class Frm_Input_9500
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(511, 705))
    End Sub
End Class

''' <summary>The relay outputs (2500 block, from word 684).</summary>
Public Class Frm_Out_Relay
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(511, 705))
    End Sub
End Class

''' <summary>The HGM9120 relay outputs (2500 block).</summary>
Public Class Frm_Out_Relay_9120
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(511, 705))
    End Sub
End Class

''' <summary>The custom period outputs (3000 block).</summary>
Public Class Frm_Out_Delay_User
    Inherits Frm_ConfigReg
    ''' <summary>The number of the output the tree opens.</summary>
    Friend Label16 As New Label
    Public Sub New()
        MyBase.New(Cfg(706, 891))
    End Sub
End Class

''' <summary>The custom combined outputs (3000 block).</summary>
Public Class Frm_Out_Relay_Com
    Inherits Frm_ConfigReg
    ''' <summary>The numbers of the two outputs the tree opens.</summary>
    Friend Label69 As New Label
    Friend Label70 As New Label
    Public Sub New()
        MyBase.New(Cfg(706, 891))
    End Sub
End Class

''' <summary>Automatic synchronising (4000 to 4200 blocks).</summary>
Public Class Frm_AutoSync
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(892, 921))
    End Sub
End Class

''' <summary>The synchronising check (4000 to 4200 blocks).</summary>
Public Class Frm_SyncCheck
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(892, 921))
    End Sub
End Class

''' <summary>The synchronising control (4000 to 4200 blocks).</summary>
Public Class Frm_SyncControl
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(892, 921))
    End Sub
End Class

''' <summary>The GOV/AVR outputs (4000 to 4200 blocks).</summary>
Public Class Frm_GOVAVR
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(892, 921))
    End Sub
End Class

''' <summary>Multi-set synchronising (4000 to 4200 blocks).</summary>
Public Class Frm_MultiSet
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(892, 921))
    End Sub
End Class

''' <summary>The multi-set communication (4000 to 4200 blocks).</summary>
Public Class Frm_MSC
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(892, 921))
    End Sub
End Class

''' <summary>The network settings (4600 block).</summary>
Public Class Frm_Network
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(1278, 1358))
    End Sub
End Class

''' <summary>The expansion inputs (5000 block).</summary>
Public Class Frm_EXPInput1_8
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(1359, 1600))
    End Sub
End Class

''' <summary>The expansion inputs (5000 block).</summary>
Public Class Frm_EXPInput9_16
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(1359, 1600))
    End Sub
End Class

''' <summary>The expansion outputs (6000 block).</summary>
Public Class Frm_EXPOutput
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(1601, 1634))
    End Sub
End Class

''' <summary>The alternative configurations (7000 and 7438 blocks).</summary>
Public Class Frm_Config
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(1635, 2510))
    End Sub
End Class

''' <summary>AIN24 module 1 (32768 block).</summary>
Public Class Frm_AIN24_1_Basic
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(AIN24())
    End Sub
End Class

''' <summary>AIN24 module 2 (32768 block).</summary>
Public Class Frm_AIN24_2_Basic
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(AIN24())
    End Sub
End Class

''' <summary>An AIN24 flexible sensor (32768 block).</summary>
Public Class Frm_EXPSensor
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(AIN24())
    End Sub
End Class

''' <summary>An MIO14 module (32768 block).</summary>
Public Class Frm_MIO14_Basic
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(2616, 2975))
    End Sub
End Class

''' <summary>An MIO14 module's inputs (32768 block).</summary>
Public Class Frm_Input_MIO14
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(2616, 2975))
    End Sub
End Class

''' <summary>An MIO14 module's outputs (32768 block).</summary>
Public Class Frm_Out_MIO14
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(2616, 2975))
    End Sub
End Class

''' <summary>An MIO14 sensor curve (32768 block).</summary>
Public Class Frm_curveMIO14
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(2616, 2975))
    End Sub
End Class

''' <summary>The AIN8 module (34048 block).</summary>
Public Class Frm_AIN8_Basic
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(3322, 3755))
    End Sub
End Class

''' <summary>An AIN8 flexible sensor (34048 block).</summary>
Public Class Frm_EXPSensorAIN8
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(3322, 3755))
    End Sub
End Class

''' <summary>An AIN8 flexible sensor of the HGM9530/9540 (34048 block).</summary>
Public Class Frm_EXPSensorAIN8_Normal
    Inherits Frm_ConfigReg
    Public Sub New()
        MyBase.New(Cfg(3322, 3755))
    End Sub
End Class

''' <summary>The remote control page: the monitor block.</summary>
Public Class Frm_面板
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9120 remote control page: the monitor block.</summary>
Public Class Frm_面板9120
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9560 remote control page: the monitor block.</summary>
Public Class Frm_面板9560
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9580 remote control page: the monitor block.</summary>
Public Class Frm_面板9580
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The data display: the monitor block.</summary>
Public Class Frm_实时
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9120 generator status: the monitor block.</summary>
Public Class Frm_实时1_9120
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9560 electricity display: the monitor block.</summary>
Public Class Frm_电量显示9560
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9580 electricity display: the monitor block.</summary>
Public Class Frm_电量显示9580
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The second data display: the monitor block.</summary>
Public Class Frm_监控2
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The HGM9560 module status: the monitor block.</summary>
Public Class HGM9560_Monitor
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The date, time and accumulated values: the monitor block (date and time in words 178 to 184).</summary>
Public Class Frm_Calibrate_DateTime
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(RealTime())
    End Sub
End Class

''' <summary>The AIN24 module's measured values (registers 0 to 26).</summary>
Public Class Frm_AIN24_Monitor
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(New RegBlock(Function() AIN24_RValue, 0, 26, 0))
    End Sub
End Class

''' <summary>The AIN8 module's measured values (registers &H7C00 on).</summary>
Public Class Frm_AIN8_Minitor
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(New RegBlock(Function() RealTimeData_AIN8, 0, 7, &H7C00))
    End Sub
End Class

''' <summary>The MIO14 modules' values (registers 491 on).</summary>
Public Class Frm_MIO14_Minitor
    Inherits Frm_MonitorReg
    Public Sub New()
        MyBase.New(New RegBlock(Function() RealTimeData2, 0, 34, 491))
    End Sub
End Class

''' <summary>The voltage and current calibration: the factory calibration words.</summary>
Public Class Frm_Calibrate_VoltCurrent
    Inherits Frm_RegList_Cal
    ''' <summary>The channel the calibration read selects (main or backup).</summary>
    Friend RadioButton1 As New RadioButton
    Friend RadioButton2 As New RadioButton
    Public Sub New()
        MyBase.New(New RegBlock(Function() JZSJData, 0, 56, CompanyJZAddr))
    End Sub
End Class

''' <summary>The HGM9120 voltage and current calibration: the factory calibration words.</summary>
Public Class Frm_Calibrate_VoltCurrent_9120
    Inherits Frm_RegList_Cal
    Public Sub New()
        MyBase.New(New RegBlock(Function() JZSJData, 0, 56, CompanyJZAddr))
    End Sub
End Class

''' <summary>The AIN24 module calibration: its coefficients from 10000.</summary>
Public Class Frm_Calibrate_AIN24
    Inherits Frm_RegList_Cal
    Public Sub New()
        MyBase.New(New RegBlock(Function() AIN24_RXishu, 0, 30, 10000))
    End Sub
End Class

''' <summary>The AIN24-S02 module calibration: its coefficients from 10000.</summary>
Public Class Frm_Calibrate_AIN24_S02
    Inherits Frm_RegList_Cal
    Public Sub New()
        MyBase.New(New RegBlock(Function() AIN24_RXishu, 0, 30, 10000))
    End Sub
End Class

''' <summary>The E01 module calibration: its coefficients.</summary>
Public Class Frm_Calibrate_E01
    Inherits Frm_RegList_Cal
    Public Sub New()
        MyBase.New(New RegBlock(Function() E01_RXishu, 0, 5, Addr_JZE01))
    End Sub
End Class

''' <summary>A calibration page: reloads whenever the calibration read toggles it.</summary>
Public Class Frm_RegList_Cal
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray Blocks() As Object)
        MyBase.New(Blocks)
    End Sub
End Class
