' The HGM4100LT screens the tree opens that this part has no form for: each shows the registers
' of its block(s) (see Mod_Enum_4100LT) in the shared register-list form.

''' <summary>
''' A settings screen: reloads from its blocks after a read or a file load and stores into them
''' otherwise.
''' </summary>
Public Class Frm_Config_4100LT
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray Blocks() As BigConfig)
        MyBase.New(CType(Blocks, Object()))
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Module_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000, BigConfig_2000)
    End Sub
End Class

Public Class Frm_Mains_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Gens_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Timer_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Engine_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Loads_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Switch_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Input_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_Output_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
End Class

Public Class Frm_TemperatureSensor_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1101, BigConfig_2059)
    End Sub
End Class

Public Class Frm_PressureSensor_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1101, BigConfig_2059)
    End Sub
End Class

Public Class Frm_LevelSensor_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1101, BigConfig_2059)
    End Sub
End Class

Public Class Frm_Sensor_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_2060)
    End Sub
End Class

Public Class Frm_Start_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
End Class

Public Class Frm_Stop_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
End Class

Public Class Frm_Maintenance_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
End Class

Public Class Frm_TimeAdjust_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1084)
    End Sub
End Class

Public Class Frm_Calibrate_VoltCurrent_4100LT
    Inherits Frm_Config_4100LT
    Public Sub New()
        MyBase.New(BigConfig_1084)
    End Sub
End Class

''' <summary>
''' The live data (registers 0 to 106) as Main_BigCycle last read them, shown again every second.
''' </summary>
Public Class Frm_Monitor_4100LT
    Inherits NorleNix.Frm_RegList
    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Public Sub New()
        MyBase.New(BigConfig_Monitor)
        Grid.ReadOnly = True
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return True
    End Function
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        LoadValues()
    End Sub
    Private Sub Frm_Monitor_4100LT_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub
End Class

Public Class Frm_GenStatus_4100LT
    Inherits Frm_Monitor_4100LT
End Class

Public Class Frm_Electric_4100LT
    Inherits Frm_Monitor_4100LT
End Class

''' <summary>
''' The event log area (registers 10000 to 10397). Opening it asks Main_BigCycle to read the log;
''' the screen reloads when the read is done.
''' </summary>
Public Class Frm_Event_4100LT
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
