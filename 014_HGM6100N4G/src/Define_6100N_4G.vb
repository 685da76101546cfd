''' <summary>
''' The shared state of the HGM6110N/CAN-4G and HGM6120N/CAN-4G: the polling step, the live data,
''' the passwords and the register blocks SetInitvalue builds.
''' </summary>
Module Define_6100N_4G
    ''' <summary>
    ''' Step of the polling state machine in WorkMain_6100N_4G; it starts at 1.
    ''' </summary>
    Public WorkNum As Byte = 1
    Public ReadModdataCount As Integer
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort            '模块密码
    ''' <summary>
    ''' The default word at index 73 of the 1000 block holds the same value, 318.
    ''' </summary>
    Public ContrPassword As UShort = 318    '控制器密码
    ''' <summary>
    ''' True only while the screens reload from the blocks after a read or a file load.
    ''' </summary>
    Public ReadValueFlag As Boolean = False

    ''' <summary>
    ''' 128 status coils in 16 bytes, the 214 monitor words (version 58 on) and the 22 calibration
    ''' words. InData and JZDataBuf stay Nothing until a read or a calibration write sizes them.
    ''' </summary>
    Public RealTimeByteData(15) As Byte
    Public RealTimeData(213) As UShort      '实时数据
    Public JZSJData(21) As UShort           '校准数据
    Public JZDataBuf() As Long
    Public InData() As UShort

    ''' <summary>
    ''' Nothing until SetInitvalue runs.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2100 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_2500 As BigConfig
    Public BigConfig_GSM_2600 As BigConfig

    ''' <summary>
    ''' The GSM site text as the user sees it; GSM.WriteValueDes puts it into the GSM block before
    ''' that block is written.
    ''' </summary>
    Public Structure _Config_string
        Public GSM站点信息 As String
    End Structure
    Public Config_string As _Config_string

    '事件记录
    Public Const EventAddr As UInt16 = &H2710   '10000
    Public EventRecord() As _EventRecord

    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String
        Public 发电UAB As String
        Public 发电UBC As String
        Public 发电UCA As String
        Public 发电频率 As String
        Public A相电流 As String
        Public B相电流 As String
        Public C相电流 As String
        Public 水温温度值 As String
        Public 油压值 As String
        Public 液位值 As String
        Public 转速 As String
        Public 电池电压 As String
        Public 有功功率 As String
    End Structure
End Module
