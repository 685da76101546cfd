''' <summary>
''' The shared state of the HGM4100LT family: one copy for the whole program.
''' </summary>
Module Define_4100LT
    ''' <summary>
    ''' Step of the polling state machine in WorkMain_4100LT; it starts at 1.
    ''' </summary>
    Public WorkNum As Byte = 1
    ''' <summary>
    ''' Live data, registers 0 to 106; offset 50 is the software version.
    ''' </summary>
    Public RealTimeData(106) As UShort
    ''' <summary>
    ''' The registers of the last read of ReadWriteData; the blocks take their values from here.
    ''' </summary>
    Public InData() As UShort
    ''' <summary>
    ''' True only while the screens reload from the blocks after a read or a file load.
    ''' </summary>
    Public ReadValueFlag As Boolean = False
    ''' <summary>
    ''' Whether entry 73 of BigConfig_1000, the controller password, is written with the rest.
    ''' </summary>
    Public IFWriteContrPassword As Boolean

    ''' <summary>
    ''' Nothing until SetInitvalue runs.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1084 As BigConfig
    Public BigConfig_1101 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2059 As BigConfig
    Public BigConfig_2060 As BigConfig
    Public BigConfig_Monitor As BigConfig
    Public BigConfig_Event As BigConfig
End Module
