''' <summary>
''' Start addresses of the configuration blocks that Initvalue_HES9510 builds from Addr_ values, and
''' the offsets within them that the screens name. Config_Energy, Config_EXPInput, Config_EXPOutput
''' and Config_EXPAIN8 take literal addresses (4300, 5000, 6000, 8100) there.
''' </summary>
Module Mod_Enum_HES9510
    Public Addr_Config_Bus As UInt16 = 1000
    Public Addr_Config_Timer As UInt16 = 1100
    Public Addr_Config_PVSet As UInt16 = 1200
    Public Addr_Config_PVLoad As UInt16 = 1400
    Public Addr_Config_Switch As UInt16 = 1500
    Public Addr_Config_Module As UInt16 = 1600
    Public Addr_Config_Sensor As UInt16 = 2000
    Public Addr_Config_Input As UInt16 = 2500
    Public Addr_Config_Output As UInt16 = 3000

    ''' <summary>
    ''' Offsets in Config_Sensor: each programmable sensor's name is 10 registers from these (the
    ''' offsets Frm_PVStatus reads the names from); the block holds 总数 registers.
    ''' </summary>
    Public Enum Config_Sensor
        可编程传感器1名称 = 39
        可编程传感器2名称 = 96
        可编程传感器3名称 = 145
        可编程传感器4名称 = 198
        可编程传感器5名称 = 247
        总数 = 307
    End Enum
End Module
