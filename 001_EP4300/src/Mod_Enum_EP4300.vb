''' <summary>
''' Register addresses of the EP4300 blocks. Each block is named after its first register.
''' </summary>
Module Mod_Enum_EP4300
    Public Addr_Config_1000 As UShort = 1000
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>22 calibration registers, 1084 to 1105, read while monitoring when ReadJZData is set.</summary>
    Public Addr_Adjust_1084 As UShort = 1084
    Public Addr_Config_2000 As UShort = 2000
    Public Addr_Config_4000 As UShort = 4000
    Public Addr_Config_4500 As UShort = 4500
    Public Addr_Config_4600 As UShort = 4600
    Public Addr_Config_4700 As UShort = 4700
    Public Addr_Config_5000 As UShort = 5000
    Public Addr_Config_10000 As UShort = 10000
End Module
