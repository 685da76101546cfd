''' <summary>
''' Start addresses of the 6100N-4G register blocks. Each settings block follows on the one before:
''' 1000 + 84 = 1084 (calibration, 22 words), 1084 + 22 = 1106 (sensor curves, 48 words).
''' </summary>
Module Mod_Enum_6100N_4G
    Public Addr_Monitor As UShort = 0
    Public Addr_Config_1000 As UShort = 1000
    Public Addr_Adjust_1084 As UShort = 1084
    Public Addr_Config_1106 As UShort = 1106
    Public Addr_Config_2000 As UShort = 2000
    Public Addr_Config_2100 As UShort = 2100
    Public Addr_Config_2500 As UShort = 2500
    Public Addr_Config_3000 As UShort = 3000

    ''' <summary>
    ''' Index of the controller password (控制器密码) in block 1000.
    ''' </summary>
    Public Const 控制器密码 As Integer = 73

    ''' <summary>
    ''' Indexes in the GSM block (2600): the site text's length, then its 19 words, two characters
    ''' a word (the same layout as the HGM7200's GSM block).
    ''' </summary>
    Public Const GSM站点信息长度 As Integer = 56
    Public Const GSM站点信息 As Integer = 57
End Module
