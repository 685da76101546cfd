''' <summary>
''' Keeps the default register values of the 6100Z blocks and builds their BigConfig objects from
''' them. SetInitvalue pairs each table with its start register from Mod_Enum_6100Z and a register
''' count. BigConfig copies that many values into InitValue, IndataValue and ModValue, so each table
''' must be at least that long. The InitValue kept here is what RestoreInitPassword writes back to
''' entry 73.
''' </summary>
Module Initvalue_6100Z
    ''' <summary>
    ''' Defaults of the three setting blocks, the values the 6100 family shares.
    ''' </summary>
    Public InitValue_Config_1000() As UShort = {10, 5, 184, 276, 10, 1, 1, 1, 3, 0, 8, 10, 10, 0, 10, 10,
        0, 20, 0, 50, 1180, 4, 100, 264, 196, 1200, 1710, 450, 570, 98, 103, 10,
        50, 80, 0, 0, 0, 0, 0, 60, 330, 80, 25, 1, 1, 0, 500, 500,
        120, 30, 250, 0, 2, 3, 5, 6, 0, 36, 1, 20, 2, 20, 10, 20,
        11, 20, 12, 20, 0, 0, 0, 1, 1, 318, 2, 360, 140, 200, 0, 0,
        0, 8, 8, 3}
    Public InitValue_Config_1106() As UShort = {0, 210, 280, 390, 560, 1160, 2580, 3000, 140, 110, 100, 90, 80, 60, 40, 20,
        150, 300, 500, 860, 1000, 1320, 1680, 2000, 0, 100, 200, 400, 500, 700, 1000, 1000,
        0, 200, 400, 800, 1000, 1200, 1600, 2000, 0, 10, 20, 40, 50, 60, 80, 100}
    Public InitValue_Config_2000() As UShort = {0, 0, 0, 50, 55, 60, 0, 0, 0, 1, 0, 0, 0, 30, 0, 0,
        1, 0, 0, 0, 30, 0, 16, 3, 18, 0, 0, 10, 0, 304, 290, 5,
        0, 1000, 0, 0, 0, 0, 2, 2, 5, 30, 0, 100, 100, 0, 100, 100,
        0, 276, 0, 0, 0, 750, 5, 1, 1, 1, 0, 1500, 3, 60, 40, 60,
        0, 2}
    ''' <summary>
    ''' Declared with upper bound 97, so it holds 98 zeros, the count SetInitvalue gives the
    ''' live-data block.
    ''' </summary>
    Public InitValue_Monitor(97) As UShort

    '初始值
    Public Sub SetInitvalue()
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100Z.Addr_Config_1000, 84, "Config_1000")
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100Z.Addr_Config_1106, 48, "Config_1106")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100Z.Addr_Config_2000, 66, "Config_2000")
        BigConfig_Monitor = New BigConfig(InitValue_Monitor, Mod_Enum_6100Z.Addr_Monitor, 98, "Monitor")
    End Sub
End Module
