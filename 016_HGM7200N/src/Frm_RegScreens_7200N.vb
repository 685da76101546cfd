Imports NorleNix.Common
' The HGM7200N settings screens the tree opens that this part has no form for: each shows the
' registers of its block(s) in the shared register-list form.

Public Class Frm_Module
    Inherits NorleNix.Frm_RegList
    ''' <summary>
    ''' The block handed to the base is the module-level BigConfig_1600, the one AllBlocks lists for
    ''' the communication cycle; its 口令设置 register is what ReadModulePassword compares with the
    ''' typed password.
    ''' </summary>
    Public Sub New()
        MyBase.New(BigConfig_1600)
    End Sub
    ''' <summary>
    ''' Each register screen answers ReadFlag with the single shared ReadValueFlag rather than a
    ''' state of its own, so all of them switch between reloading and storing at once.
    ''' </summary>
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Timer
    Inherits NorleNix.Frm_RegList
    ''' <summary>
    ''' Block 1100 is the second in the cycle's order, after 1000.
    ''' </summary>
    Public Sub New()
        MyBase.New(BigConfig_1100)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Mains
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        ' Block 1000 comes first in AllBlocks, so it is the first block read or written in a
        ' cycle.
        MyBase.New(BigConfig_1000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Engine
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1200)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Gens
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        ' These screens differ only in the BigConfig field passed to the base; changing that field
        ' changes which registers the screen lists.
        MyBase.New(BigConfig_1300)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Loads
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1400)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Switch
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_1500)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Sensor
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        ' Block 2000 follows 1900 in the cycle's order.
        MyBase.New(BigConfig_2000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Input
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_2500)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Output
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_3000)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Start
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        ' Block 1900 is read after the SMS block at 1700 and before 2000.
        MyBase.New(BigConfig_1900)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_MasterAndSlaver
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_4500)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Network
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        MyBase.New(BigConfig_4600)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Cloud
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        ' Block 4700 is the last block in AllBlocks.
        MyBase.New(BigConfig_4700)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_GSM
    Inherits NorleNix.Frm_RegList
    Public Sub New()
        ' This uses BigConfig_GSM_1700, the SMS block the cycle reads, and not BigConfig_1700, the
        ' SPN list at the same address.
        MyBase.New(BigConfig_GSM_1700)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>One of the three alternative configurations (blocks 4000, 4100, 4200).</summary>
Public Class Frm_OptionalConfig
    Inherits NorleNix.Frm_RegList
    ''' <summary>
    ''' The caller chooses which block this screen shows; nothing here checks that it is 4000, 4100
    ''' or 4200.
    ''' </summary>
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
    ''' <summary>
    ''' Returns the same shared flag as the fixed-block screens.
    ''' </summary>
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class
