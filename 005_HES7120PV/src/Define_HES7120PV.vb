''' <summary>
''' The configuration model of the HES7120-PV: one register block, the PV generation AC settings
''' of the inverter link (Frm_PV_Options shows it).
''' </summary>
Module Define_HES7120PV
    ''' <summary>
    ''' True while the open page is to reload its controls from the blocks (after a read or a file
    ''' load); False while it is to store its controls into them (before a write or a save).
    ''' </summary>
    Public ReadValueFlag As Boolean = False

    ''' <summary>Start register of the block, the inverter settings area as on the HES9510.</summary>
    Public Const Addr_Config_PVGenAC As UInteger = 4300
    Public InitValue_Config_PVGenAC(66) As UShort
    Public BigConfig_PVGenAC As BigConfig

    ''' <summary>
    ''' Builds the block from its defaults: inverter type 0, address 1, 10 s failure delay, warning
    ''' on failure, DC channel 1, RS485, IP 192.168.0.1 and TCP port 502; the rest 0.
    ''' </summary>
    Public Sub SetInitvalue()
        Array.Clear(InitValue_Config_PVGenAC, 0, InitValue_Config_PVGenAC.Length)
        InitValue_Config_PVGenAC(1) = 1      '逆变器通信地址
        InitValue_Config_PVGenAC(2) = 10     '逆变器通信失败延时
        InitValue_Config_PVGenAC(3) = 1      '逆变器通信失败动作 警告
        InitValue_Config_PVGenAC(4) = 1      '逆变器直流通道
        InitValue_Config_PVGenAC(62) = 192   '逆变器IPaddr1
        InitValue_Config_PVGenAC(63) = 168
        InitValue_Config_PVGenAC(64) = 0
        InitValue_Config_PVGenAC(65) = 1
        InitValue_Config_PVGenAC(66) = 502   '逆变器TCP/IP端口号
        BigConfig_PVGenAC = New BigConfig(InitValue_Config_PVGenAC, Addr_Config_PVGenAC, 67, "Config_PVGenAC")
    End Sub
End Module
