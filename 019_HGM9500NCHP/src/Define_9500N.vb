Module Define_9500N
    ''' <summary>
    ''' Step of the polling state machine in WorkMain_9500N; it starts at 1.
    ''' </summary>
    Public WorkNum As Byte = 1
    ''' <summary>
    ''' True only while the screens reload from the blocks after a read or a file load.
    ''' </summary>
    Public ReadValueFlag As Boolean = False
    Public NowWriteZK As Boolean = False 'Current is write zk parameter
    ''' <summary>
    ''' The password last accepted; -1 until the InPW dialog accepts one.
    ''' </summary>
    Public InputPassword As Integer = -1
    Public ModPassword As UShort
    Public IFWriteContrPassword As Boolean

    ''' <summary>
    ''' The registers the last ReadWriteData read, as Common_9500N fills them.
    ''' </summary>
    Public InData() As UShort
    Public RealTimeData(382) As UShort
    ''' <summary>
    ''' The PLC's 20 alarm names, 30 bytes apart from byte 10 (GetAlarmStr).
    ''' </summary>
    Public PLC_Function_Data(599) As Byte

    Public BigConfig_Mains As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Gen As BigConfig
    Public BigConfig_Load As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Sync As BigConfig
    Public BigConfig_EXPInput As BigConfig
    Public BigConfig_AIN16_M02_1 As BigConfig
    Public BigConfig_EXPOutput As BigConfig
    Public BigConfig_EXPAIN24_1 As BigConfig
    Public BigConfig_EXPAIN8 As BigConfig
    Public BigConfig_Monitor As BigConfig

    'Event Record
    Public EventRecord() As _EventRecord
    'More Event Record
    Public MoreEventRecord() As _MoreEventRecord
    Public MoreEventRecord_SmallAddr As UInt32

    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public MoreEvent_SmallAddr As UInt32
        Public Remark As String
    End Structure

    ''' <summary>
    ''' One snapshot of an extended event record (ReadMoreEventlog_Small): one string a value.
    ''' </summary>
    Public Structure _MoreEventRecord
        Public 市电UA As String
        Public 市电UB As String
        Public 市电UC As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String
        Public 发电UA As String
        Public 发电UB As String
        Public 发电UC As String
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
        Public 无功功率 As String
    End Structure
End Module
