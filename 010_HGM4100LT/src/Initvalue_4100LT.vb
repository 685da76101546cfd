''' <summary>
''' Defaults of the HGM4100LT blocks, the values the HGM4000 family shares.
''' </summary>
Module Initvalue_4100LT
    Public InitValue_Config_1000() As UShort = {10, 5, 184, 276, 10, 98, 1, 1, 3, 0, 8, 10, 10, 0, 10, 10,
        0, 20, 5, 50, 1180, 4, 100, 276, 184, 1200, 1710, 400, 570, 98, 103, 10,
        50, 80, 0, 0, 0, 0, 0, 60, 330, 80, 25, 1, 1, 1, 500, 500,
        120, 30, 1, 0, 6, 2, 3, 5, 14, 1, 1, 20, 2, 20, 10, 20,
        11, 20, 12, 20, 0, 0, 0, 1, 1, 318, 2, 360, 140, 200, 1, 0,
        0, 8, 8, 3}
    Public InitValue_Adjust_1084(16) As UShort
    Public InitValue_Config_1101() As UShort = {15400, 20, 250, 0, 1500, 0, 210, 280, 390, 560, 1160, 2580, 3000, 140, 110, 100,
        90, 80, 60, 40, 20, 150, 300, 500, 860, 1000, 1320, 1680, 2000, 0, 100, 200,
        400, 500, 700, 1000, 1000, 0, 200, 400, 800, 1000, 1200, 1600, 2000, 0, 10, 20,
        40, 50, 60, 80, 100, 0, 210, 280, 390, 560, 1160, 2580, 3000, 140, 110, 100,
        90, 80, 60, 40, 20}
    Public InitValue_Config_2000() As UShort = {0, 0, 0, 50, 55, 60, 0, 0, 0, 1, 0, 0, 0, 30, 0, 0,
        1, 0, 0, 0, 30, 0, 17, 7, 9, 0, 0, 10, 0, 304, 290, 5,
        0, 1000, 0, 0, 36, 0, 253, 550, 110, 193, 420, 0, 95, 124, 0, 95,
        100, 20}
    Public InitValue_Config_2059() As UShort = {750}
    Public InitValue_Config_2060() As UShort = {1, 2, 2, 276, 1}
    Public InitValue_Monitor(106) As UShort
    Public InitValue_Event(EventCount - 1) As UShort

    ''' <summary>
    ''' Builds every block afresh from its defaults; a second call replaces them all.
    ''' </summary>
    Public Sub SetInitvalue()
        ' The constructor reads InitValue(i) for i from 0 to count minus 1, so each count must not
        ' exceed its array's length. Each default becomes InitValue, IndataValue and ModValue at
        ' once, so before any read no entry differs and WriteConfig would send nothing.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, 84, "Config_1000")
        BigConfig_1084 = New BigConfig(InitValue_Adjust_1084, Addr_Adjust_1084, 17, "Adjust_1084")
        BigConfig_1101 = New BigConfig(InitValue_Config_1101, Addr_Config_1101, 69, "Config_1101")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Config_2000, 50, "Config_2000")
        BigConfig_2059 = New BigConfig(InitValue_Config_2059, Addr_Config_2059, 1, "Config_2059")
        BigConfig_2060 = New BigConfig(InitValue_Config_2060, Addr_Config_2060, 5, "Config_2060")
        BigConfig_Monitor = New BigConfig(InitValue_Monitor, Addr_Monitor, 107, "Monitor")
        BigConfig_Event = New BigConfig(InitValue_Event, EventAddr, EventCount, "Event")
    End Sub
End Module
