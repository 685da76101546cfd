''' <summary>
''' The configuration model of the HES9570: the register blocks its load levels page
''' (Frm_4LoadLevels) reads, Config_Load (the rated kW in item 2, the rated kvar in item 3) and
''' Config_Sync (the load mode, targets and the frequency and level settings up to item 172).
''' </summary>
Module Define_9530N
    ''' <summary>
    ''' True while the open page is to reload its controls from the blocks (after a read or a file
    ''' load); False while it is to store its controls into them (before a write or a save).
    ''' </summary>
    Public ReadValueFlag As Boolean = False

    ''' <summary>Start registers of the blocks, the same areas as on the other sync controllers.</summary>
    Public Const Addr_Config_Load As UInteger = 1400
    Public Const Addr_Config_Sync As UInteger = 4300

    Public BigConfig_Load As BigConfig
    Public BigConfig_Sync As BigConfig

    ''' <summary>Builds the blocks, every register 0, as many registers as the page reads.</summary>
    Public Sub SetInitvalue()
        BigConfig_Load = New BigConfig(New UShort(3) {}, Addr_Config_Load, 4, "Config_Load")
        BigConfig_Sync = New BigConfig(New UShort(172) {}, Addr_Config_Sync, 173, "Config_Sync")
    End Sub

    ''' <summary>The blocks in the order they are read, written, saved and loaded.</summary>
    Public Function Blocks() As BigConfig()
        Return New BigConfig() {BigConfig_Load, BigConfig_Sync}
    End Function
End Module
