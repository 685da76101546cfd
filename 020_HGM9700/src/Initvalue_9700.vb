''' <summary>
''' The HGM9700's register blocks, sized as in the family's other controllers. The controller's own
''' default values are not in the repository, so every block starts at zero until a read or a file
''' load fills it.
''' </summary>
Module Initvalue_9700
    ''' <summary>One block of Count words from Addr, all zero.</summary>
    Private Function Block(ByVal Addr As UInteger, ByVal Count As Short, ByVal Name As String) As BigConfig
        Dim InitValue(Count - 1) As UShort
        Return New BigConfig(InitValue, Addr, Count, Name)
    End Function

    ''' <summary>
    ''' Builds every block afresh; a second call replaces them all. The names are the element names
    ''' of the .hgm file, so each is unique.
    ''' </summary>
    Public Sub SetInitvalue()
        BigConfig_Mains = Block(Addr_Config_Mains, 45, "Config_Mains")
        BigConfig_Timer = Block(Addr_Config_Timer, 24, "Config_Timer")
        BigConfig_Engine = Block(Addr_Config_Engine, 82, "Config_Engine")
        BigConfig_Gen = Block(Addr_Config_Gen, 72, "Config_Gen")
        BigConfig_Load = Block(Addr_Config_Load, 74, "Config_Load")
        BigConfig_Switch = Block(Addr_Config_Switch, 9, "Config_Switch")
        BigConfig_Module = Block(Addr_Config_Module, 85, "Config_Module")
        BigConfig_Start = Block(Addr_Config_Start, 82, "Config_Start")
        BigConfig_Maintenance = Block(Addr_Config_Maintenance, 49, "Config_Maintenance")
        BigConfig_Sensor = Block(Addr_Config_Sensor, 257, "Config_Sensor")
        BigConfig_Input = Block(Addr_Config_Input, 225, "Config_Input")
        BigConfig_Output = Block(Addr_Config_Output, 186, "Config_Output")
        BigConfig_Content1 = Block(Addr_Config_Content1, 13, "Config_Content1")
        BigConfig_Content2 = Block(Addr_Config_Content2, 13, "Config_Content2")
        BigConfig_Content3 = Block(Addr_Config_Content3, 13, "Config_Content3")
        BigConfig_Sync = Block(Addr_Config_Sync, 170, "Config_Sync")
        BigConfig_EXPInput = Block(Addr_Config_EXPInput, 242, "Config_EXPInput")
        BigConfig_EXPOutput = Block(Addr_Config_EXPOutput, 34, "Config_EXPOutput")
        BigConfig_EXPAIN24_1 = Block(Addr_Config_EXPAIN24_1, 498, "Config_EXPAIN24_1")
        BigConfig_EXPAIN24_2 = Block(Addr_Config_EXPAIN24_2, 518, "Config_EXPAIN24_2")
        BigConfig_EXPAIN8 = Block(Addr_Config_EXPAIN8, 394, "Config_EXPAIN8")
        BigConfig_DefineXY = Block(Addr_Config_DefineXY, 600, "Config_DefineXY")
        BigConfig_DefineBus = Block(Addr_Config_DefineBus, 101, "Config_DefineBus")
    End Sub
End Module
