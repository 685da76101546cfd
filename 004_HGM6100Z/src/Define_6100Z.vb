Module Define_6100Z
    ''' <summary>
    ''' Step of the polling state machine in WorkMain_6100Z; it starts at 1.
    ''' </summary>
    Public WorkNum As Byte = 1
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
    Public RealTimeData(97) As UShort       '实时数据

    ''' <summary>
    ''' Nothing until SetInitvalue runs.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_Monitor As BigConfig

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
