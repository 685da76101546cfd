''' <summary>
''' The HGM8510's register blocks, sized as in its sibling HGM9700 and large enough for every word
''' its screens address. The controller's own default values are not in the repository, so every
''' block starts at zero until a read or a file load fills it.
''' </summary>
Module Initvalue_8510
    ''' <summary>One block of Count words from Addr, all zero.</summary>
    Private Function Block(ByVal Addr As UInteger, ByVal Count As Short, ByVal Name As String) As BigConfig
        Dim InitValue(Count - 1) As UShort
        Dim b As New BigConfig(InitValue, Addr, Count, Name)
        BigConfigList.Add(b)
        Return b
    End Function

    ''' <summary>
    ''' Builds every block afresh; a second call replaces them all. The names are the element names
    ''' of the .hgm file, so each is unique.
    ''' </summary>
    Public Sub SetInitvalue()
        BigConfigList.Clear()
        BigConfig_Mains = Block(Addr_Config_Mains, 45, "Config_Mains")
        BigConfig_Timer = Block(Addr_Config_Timer, 30, "Config_Timer")
        BigConfig_Engine = Block(Addr_Config_Engine, 82, "Config_Engine")
        BigConfig_Gen = Block(Addr_Config_Gen, 72, "Config_Gen")
        BigConfig_Load = Block(Addr_Config_Load, 74, "Config_Load")
        BigConfig_Switch = Block(Addr_Config_Switch, 9, "Config_Switch")
        BigConfig_Module = Block(Addr_Config_Module, 85, "Config_Module")
        BigConfig_Start = Block(Addr_Config_Start, 82, "Config_Start")
        ' Three maintenance texts of 10 words at 10, 30 and 50.
        BigConfig_Maintenance = Block(Addr_Config_Maintenance, 60, "Config_Maintenance")
        BigConfig_AnalogOutput = Block(Addr_Config_AnalogOutput, 28, "Config_AnalogOutput")
        ' Six sensors from 0 (their names at 39, 96, 145, 198, 247 and 296), the options up to 357 and
        ' the fuel curve at 358 to 373.
        BigConfig_Sensor = Block(Addr_Config_Sensor, 374, "Config_Sensor")
        ' 26 inputs of 15 words.
        BigConfig_Input = Block(Addr_Config_Input, 390, "Config_Input")
        ' 20 outputs: the functions from 0, the names 10 words each from 106.
        BigConfig_Output = Block(Addr_Config_Output, 306, "Config_Output")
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
        BigConfig_DisplaySet = Block(Addr_Config_DisplaySet, 25, "Config_DisplaySet")
    End Sub
End Module
