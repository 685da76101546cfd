''' <summary>
''' The HGM9000 family's controller models. ConfigControl (the model being configured) and
''' MonitoringControl (the model connected) hold one of these; SetCurrentControl and
''' SetMonitoringControl pick the class from the model name. Each carries its name and the option
''' lists the screens and the print-out turn register values into. The input and output function
''' lists are the sibling HGM8510's (part 017), whose numbering the HGM9000 screens share: custom
''' period outputs 1 to 6 and custom combined outputs 1 to 6 first.
''' </summary>
Public Class Controller
    Public ConName As String = ""

    Public Temperature_C() As String = ParaSet.Temperature9320_C
    Public Temperature_TW() As String = ParaSet.Temperature9320_TW
    Public Temperature_E() As String = ParaSet.Temperature9320_E
    Public Pressure_C() As String = ParaSet.Pressure9320_C
    Public Pressure_TW() As String = ParaSet.Pressure9320_TW
    Public Pressure_E() As String = ParaSet.Pressure9320_E
    Public ATSState_C() As String = ParaSet.ATSState_C
    Public ATSState_TW() As String = ParaSet.ATSState_TW
    Public ATSState_E() As String = ParaSet.ATSState_E

    Public Input_C() As String = Global.HGM8510.ParaSet_8510.Input_10_C
    Public Input_TW() As String = Global.HGM8510.ParaSet_8510.Input_10_TW
    Public Input_E() As String = Global.HGM8510.ParaSet_8510.Input_10_E

    Public Output_C() As String = Global.HGM8510.ParaSet_8510.Output_10_C
    Public Output_TW() As String = Global.HGM8510.ParaSet_8510.Output_10_TW
    Public Output_E() As String = Global.HGM8510.ParaSet_8510.Output_10_E

    Public Sub New()
    End Sub

    Public Sub New(ByVal Name As String)
        ConName = Name
    End Sub

    ''' <summary>
    ''' Prints the configuration of the model being configured, as the main window prints it.
    ''' </summary>
    Public Shared Sub PrintConfig()
        FrmMain.printButton_Click()
    End Sub
End Class

''' <summary>HGM9210, HGM9220, HGM9310, HGM9320, HGM9410 and HGM9420.</summary>
Public Class HGM94XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9510 and HGM9520.</summary>
Public Class HGM95XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9610 and HGM9620.</summary>
Public Class HGM96XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

Public Class HGM9560
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

Public Class HGM9580
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9310MPU(CAN) and HGM9320MPU(CAN).</summary>
Public Class HGM93XXMPU
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9120.</summary>
Public Class HGM91XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9530 and HGM9540.</summary>
Public Class HGM9530_40
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class
