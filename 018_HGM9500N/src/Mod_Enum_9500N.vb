''' <summary>
''' Start addresses of the HGM9500N's register areas, laid out as in the family's other controllers:
''' the alarm words from 0 (120 words, read first each cycle), the live data from 120 (383 words,
''' word 169 the software version), the version-gated live blocks after it below 1000, the settings
''' from 1000 in blocks of 100 (sensors 2000, inputs 2500, outputs 3000, contents 4000 to 4200,
''' synchronising 4300, the 4700 block) and the calibration words at 9000.
''' </summary>
Module Mod_Enum_9500N
    Public Addr_Monitor As UInt16 = 120
    Public Addr_Monitor_THD As UInt16 = 510
    Public Addr_Monitor_Expand As UInt16 = 580
    Public Addr_JianKong_AIN23 As UInt16 = 650
    Public Addr_Monitor_MIO14 As UInt16 = 760
    Public Addr_Indication_V64 As UInt16 = 770
    Public Addr_Monitor_V66 As UInt16 = 780
    Public Addr_ECU As UInt16 = 840

    Public Addr_Config_Mains As UInt16 = 1000
    Public Addr_Config_Timer As UInt16 = 1100
    Public Addr_Config_Engine As UInt16 = 1200
    Public Addr_Config_Gen As UInt16 = 1300
    Public Addr_Config_Load As UInt16 = 1400
    Public Addr_Config_Switch As UInt16 = 1500
    ''' <summary>Offset 3 is the module password (ReadModulePassword), 11 to 16 the MAC.</summary>
    Public Addr_Config_Module As UInt16 = 1600
    Public Addr_Config_Start As UInt16 = 1700
    Public Addr_Config_Sensor As UInt16 = 2000
    Public Addr_Config_Input As UInt16 = 2500
    Public Addr_Config_Output As UInt16 = 3000
    Public Addr_Config_Content1 As UInt16 = 4000
    Public Addr_Config_Content2 As UInt16 = 4100
    Public Addr_Config_Content3 As UInt16 = 4200
    Public Addr_Config_Sync As UInt16 = 4300
    Public Addr_Config_4700 As UInt16 = 4700

    ''' <summary>53 calibration words; ComCmd.WriteJZData names the first register written.</summary>
    Public Addr_Adjust_9000 As UInt16 = 9000
End Module
