' The screens the HES9510 tree opens that the source does not hold: each shows the registers of the
' configuration block(s) its page belongs to, through the shared register-list form.

''' <summary>The shared register-list form, reloading after a read as ReadValueFlag tells.</summary>
Public Class Frm_RegList_HES9510
    Inherits NorleNix.Frm_RegList
    ''' <summary>
    ''' Pages pass one or more blocks, and the whole array goes to the shared form; a page with no
    ''' constructor of its own passes an empty array.
    ''' </summary>
    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        MyBase.New(RegBlocks)
    End Sub
    ''' <summary>
    ''' The answer is read from the shared ReadValueFlag at the moment of the call, not from any
    ''' state the page holds.
    ''' </summary>
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>
''' Both module pages list BigConfig_Module, including register 3, the module password that
''' WriteConfig skips unless IFWriteContrPassword is set.
''' </summary>
Public Class Frm_Module : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Module)
    End Sub
End Class
Public Class Frm_Battery_Volt : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Module)
    End Sub
End Class
''' <summary>
''' Pages that pass the same block variable get the same BigConfig object, so an edit made through
''' one page is in the block the others show.
''' </summary>
Public Class Frm_SystemSet : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Energy)
    End Sub
End Class
Public Class Frm_PVPower1 : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Energy)
    End Sub
End Class
Public Class Frm_PVPower2 : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Energy)
    End Sub
End Class
Public Class Frm_Bus : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Bus)
    End Sub
End Class
Public Class Frm_Bus_V : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Bus)
    End Sub
End Class
Public Class Frm_Bus_F : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Bus)
    End Sub
End Class
Public Class Frm_Timer : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Timer)
    End Sub
End Class
Public Class Frm_PV_V : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_PVSet)
    End Sub
End Class
Public Class Frm_PV_F : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_PVSet)
    End Sub
End Class
Public Class Frm_PVLoad_A : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_PVLoad)
    End Sub
End Class
Public Class Frm_PVLoad_kW : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_PVLoad)
    End Sub
End Class
Public Class Frm_Switch : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Switch)
    End Sub
End Class
''' <summary>
''' Frm_Programmable1 and Frm_Programout both list BigConfig_Sensor.
''' </summary>
Public Class Frm_Programmable1 : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Programout : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Input : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Input)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_Output)
    End Sub
End Class
''' <summary>
''' Label16 is added only after the base constructor has built the register list, and is docked to
''' the top.
''' </summary>
Public Class Frm_Out_Delay_User : Inherits Frm_RegList_HES9510
    ''' <summary>The number of the output the page is for.</summary>
    Friend Label16 As New Label With {.Dock = DockStyle.Top}
    ''' <summary>
    ''' Label16 is Friend so that code opening the page can set which output it names.
    ''' </summary>
    Public Sub New()
        MyBase.New(BigConfig_Output)
        Controls.Add(Label16)
    End Sub
End Class
''' <summary>
''' baseIndex is set by the code that opens the page; for example, baseIndex 3 stands for outputs 5
''' and 6.
''' </summary>
Public Class Frm_Out_Relay_Com : Inherits Frm_RegList_HES9510
    ''' <summary>n stands for the combined outputs 2n-1 and 2n.</summary>
    Public baseIndex As Integer
    Public Sub New()
        MyBase.New(BigConfig_Output)
    End Sub
End Class
Public Class Frm_EXPInput1_8 : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_EXPInput)
    End Sub
End Class
Public Class Frm_EXPInput9_16 : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_EXPInput)
    End Sub
End Class
Public Class Frm_EXPOutput : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_EXPOutput)
    End Sub
End Class
''' <summary>
''' The basic and sensor pages both list BigConfig_EXPAIN8.
''' </summary>
Public Class Frm_AIN8_Basic : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN8)
    End Sub
End Class
Public Class Frm_EXPSensor : Inherits Frm_RegList_HES9510
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN8)
    End Sub
End Class
' Monitoring and calibration pages and the PLC editor: no configuration block of their own.
Public Class Frm_Control : Inherits Frm_RegList_HES9510
End Class
''' <summary>
''' Like Frm_Control above, these classes declare no constructor, so the implicit one calls the base
''' constructor with an empty RegBlocks array and the page lists no registers.
''' </summary>
Public Class Frm_EXPMonitor : Inherits Frm_RegList_HES9510
End Class
Public Class Frm_AIN8_Monitor : Inherits Frm_RegList_HES9510
End Class
Public Class Frm_Event : Inherits Frm_RegList_HES9510
End Class
Public Class Frm_DataAnalysis : Inherits Frm_RegList_HES9510
End Class
Public Class Frm_TimeAdjust : Inherits Frm_RegList_HES9510
End Class
Public Class Frm_Calibrate_VoltCurrent : Inherits Frm_RegList_HES9510
End Class
''' <summary>
''' Frm_PLC likewise passes no block.
''' </summary>
Public Class Frm_PLC : Inherits Frm_RegList_HES9510
End Class
