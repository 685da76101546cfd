''' <summary>
''' Start addresses of the HGM8510's register areas, laid out as in its sibling HGM9700: the alarm
''' words from 0 (155 words, read first each cycle), the live data from 155 (411 words), the ECU
''' words after them, the settings from 1000 in blocks of 100 (sensors 2000, inputs 2500, outputs
''' 3000, contents 4000 to 4200, synchronising 4300), the expansion modules from 5000, the
''' calibration words at 9000 and the multi-set data at 9400.
''' </summary>
Module Mod_Enum_8510
    ''' <summary>The Modbus function codes the polling cycle sends.</summary>
    Public Const Cmd03 As Byte = 3
    Public Const Cmd05 As Byte = 5
    Public Const Cmd06 As Byte = 6

    ''' <summary>The gen-sets a bus controller can see on its bus (UC_BusGens has a box each).</summary>
    Public Const MaxGen As Integer = 32

    Public Addr_Alarm As UInt16 = 0
    Public Addr_Monitor As UInt16 = 155
    ''' <summary>The 76 ECU words Frm_Monitor_ECU shows (TealTimeData_ECU).</summary>
    Public Addr_Monitor_ECU As UInt16 = 566
    ''' <summary>The 13 words of the expansion modules (RealTimeDateExp).</summary>
    Public Addr_Monitor_Exp As UInt16 = 642
    ''' <summary>The 708 harmonic words (RealXBData), read while the harmonics page is open.</summary>
    Public Addr_Monitor_XB As UInt16 = 11000

    Public Addr_Config_Mains As UInt16 = 1000
    Public Addr_Config_Timer As UInt16 = 1100
    Public Addr_Config_Engine As UInt16 = 1200
    Public Addr_Config_Gen As UInt16 = 1300
    Public Addr_Config_Load As UInt16 = 1400
    Public Addr_Config_Switch As UInt16 = 1500
    ''' <summary>Offset 3 is the module password (ReadModulePassword), 11 to 16 the MAC.</summary>
    Public Addr_Config_Module As UInt16 = 1600
    Public Addr_Config_Start As UInt16 = 1700
    Public Addr_Config_Maintenance As UInt16 = 1800
    Public Addr_Config_AnalogOutput As UInt16 = 1900
    Public Addr_Config_Sensor As UInt16 = 2000
    Public Addr_Config_Input As UInt16 = 2500
    Public Addr_Config_Output As UInt16 = 3000
    Public Addr_Config_Content1 As UInt16 = 4000
    Public Addr_Config_Content2 As UInt16 = 4100
    Public Addr_Config_Content3 As UInt16 = 4200
    Public Addr_Config_Sync As UInt16 = 4300
    Public Addr_Config_EXPInput As UInt16 = 5000
    Public Addr_Config_EXPOutput As UInt16 = 6000
    Public Addr_Config_DefineXY As UInt16 = 6400
    Public Addr_Config_EXPAIN24_1 As UInt16 = 7000
    Public Addr_Config_EXPAIN24_2 As UInt16 = 7498
    Public Addr_Config_EXPAIN8 As UInt16 = 8100
    Public Addr_Config_DefineBus As UInt16 = 8600
    ''' <summary>The display module's settings, read on the second channel (ReadWriteDataShow).</summary>
    Public Addr_Config_DisplaySet As UInt16 = 1000

    ''' <summary>69 calibration words (JZSJData); ComCmd.WriteJZData names the first register written.</summary>
    Public Addr_Adjust_9000 As UInt16 = 9000
    ''' <summary>The multi-set records: the count, then 15 words a gen-set.</summary>
    Public Addr_MultiGenSet As UInt16 = 9400
End Module
