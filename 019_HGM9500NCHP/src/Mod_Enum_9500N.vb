''' <summary>
''' Start addresses of the HGM9500N-CHP's register blocks, laid out as in the HGM9000 family's
''' other controllers (settings from 1000 in blocks of 100, sensors 2000, inputs 2500, outputs
''' 3000, synchronising 4300, the expansion modules from 5000).
''' </summary>
Module Mod_Enum_9500N
    ''' <summary>
    ''' Live data: 383 registers; word 169 is the software version, which decides the blocks the
    ''' controller has (AIN16 M02 from 60, AIN8 from 15).
    ''' </summary>
    Public Addr_Monitor As UInt16 = 0
    Public Addr_Config_Mains As UInt16 = 1000
    Public Addr_Config_Timer As UInt16 = 1100
    Public Addr_Config_Engine As UInt16 = 1200
    Public Addr_Config_Gen As UInt16 = 1300
    Public Addr_Config_Load As UInt16 = 1400
    Public Addr_Config_Switch As UInt16 = 1500
    ''' <summary>
    ''' Offset 3 is the module password (ReadModulePassword), 11 to 16 the MAC.
    ''' </summary>
    Public Addr_Config_Module As UInt16 = 1600
    Public Addr_Config_Start As UInt16 = 1700
    Public Addr_Config_Sensor As UInt16 = 2000
    Public Addr_Config_Input As UInt16 = 2500
    Public Addr_Config_Output As UInt16 = 3000
    Public Addr_Config_Sync As UInt16 = 4300
    Public Addr_Config_EXPInput As UInt16 = 5000
    Public Addr_Config_AIN16_M02_1 As UInt16 = 5300
    Public Addr_Config_EXPOutput As UInt16 = 6000
    Public Addr_Config_EXPAIN24_1 As UInt16 = 7000
    Public Addr_Config_EXPAIN8 As UInt16 = 8100
End Module
