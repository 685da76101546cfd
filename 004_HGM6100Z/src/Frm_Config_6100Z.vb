''' <summary>
''' Settings screens of the 6100Z tree, one a register block (see Mod_Enum_6100Z); each reloads
''' from its block after a read and stores into it otherwise.
''' </summary>
Public Class Frm_Config1000_6100Z
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Config1106_6100Z
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1106)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Config2000_6100Z
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_2000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>
''' The live data (registers 0 to 97) as Main_BigCycle last read them, shown again every second.
''' </summary>
Public Class Frm_GenStatus_6100Z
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
    Private Sub Frm_GenStatus_6100Z_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub
End Class
