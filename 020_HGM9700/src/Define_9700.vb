''' <summary>
''' The shared state of the HGM9700: one copy for the whole program, as its sibling HGM8510 keeps it.
''' </summary>
Module Define_9700
    ''' <summary>Step of the polling state machine in WorkMain_9700; it starts at 1.</summary>
    Public WorkNum As Byte = 1
    ''' <summary>Counts the monitor passes between two reloads of the setting blocks.</summary>
    Public ReadModdataCount As Integer
    ''' <summary>The registers of the last read of ReadWriteData; the blocks take their values from here.</summary>
    Public InData() As UShort
    ''' <summary>Calibration words to write from ComCmd.WriteJZData on; &amp;HFFFF is skipped.</summary>
    Public JZDataBuf() As Long
    ''' <summary>True only while the screens reload from the blocks after a read or a file load.</summary>
    Public ReadValueFlag As Boolean = False
    Public NowWriteZK As Boolean = False

    ''' <summary>Nothing until Initvalue_9700.SetInitvalue runs.</summary>
    Public BigConfig_Mains As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Gen As BigConfig
    Public BigConfig_Load As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Maintenance As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Content1 As BigConfig
    Public BigConfig_Content2 As BigConfig
    Public BigConfig_Content3 As BigConfig
    Public BigConfig_Sync As BigConfig
    Public BigConfig_EXPInput As BigConfig
    Public BigConfig_EXPOutput As BigConfig
    Public BigConfig_EXPAIN8 As BigConfig
    Public BigConfig_EXPAIN24_1 As BigConfig
    Public BigConfig_EXPAIN24_2 As BigConfig
    Public BigConfig_DefineXY As BigConfig
    Public BigConfig_DefineBus As BigConfig

    ''' <summary>The requests of this controller's own screens to the polling cycle.</summary>
    Public Structure Cmd_Loc
        Public ReadExpConfig As Boolean
        Public ReadAIN8Config As Boolean
        Public ReadAIN24Config As Boolean
        Public EditPLC As Boolean
        Public ReadMultiGenSet As Boolean
    End Structure
    Public ComCmd_Loc As Cmd_Loc

    ''' <summary>Whether entry 3 of BigConfig_Module, the controller password, is written with the rest.</summary>
    Public IFWriteContrPassword As Boolean
    ''' <summary>The module password last accepted; -1 until one is.</summary>
    Public InputPassword As Integer = -1
    Public TempContrPassword As String = ""
    Public ModPassword As UShort
    ''' <summary>0 until a remote command has gone out; later commands send &amp;HFF00.</summary>
    Public RemoteContorlFlag As Byte = 1

    ''' <summary>Register 9400 on: the count, then 15 words a genset.</summary>
    Public MultiGenSetData(0) As UShort
    ''' <summary>The alarm words 0 to 154.</summary>
    Public RealTimeByteData(154) As UShort
    ''' <summary>The live data, Addr_Monitor + 0 to 410.</summary>
    Public RealTimeData(410) As UShort
    ''' <summary>The calibration words from Addr_Adjust_9000.</summary>
    Public JZSJData(68) As UShort

    ''' <summary>The AIN8 sensor a Frm_EXPSensor shows; 总数 is the count.</summary>
    Public Enum _FlexibleSensor_Num8
        扩展AIN8可编程传感器1
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
        总数
    End Enum
    Public FlexSensor8 As _FlexibleSensor_Num8

    ''' <summary>The AIN24 sensor a Frm_EXPSensor shows: value = sensor number - 15.</summary>
    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15
        扩展AIN24可编程传感器16
        扩展AIN24可编程传感器17
        扩展AIN24可编程传感器18
        扩展AIN24可编程传感器19
        扩展AIN24可编程传感器20
        扩展AIN24可编程传感器21
        扩展AIN24可编程传感器22
        扩展AIN24可编程传感器23
        扩展AIN24可编程传感器24
        总数
    End Enum
    Public FlexSensor_Num As _FlexibleSensor_Num

    ''' <summary>Which module's sensor a sensor screen shows.</summary>
    Public Enum _SensorType
        NormalSensor
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
    End Enum
    Public SensorType As _SensorType

    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        ''' <summary>Where the record's snapshot block starts (ReadMoreEventlog_Small).</summary>
        Public MoreEvent_SmallAddr As UInteger
        Public Remark As String
    End Structure
    Public EventRecord() As _EventRecord
    ''' <summary>The record of EventRecord the snapshot screen shows.</summary>
    Public selectID As Integer

    ''' <summary>One of the 60 snapshots around an event, each value as text ("-" when none).</summary>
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
    Public MoreEventRecord() As _MoreEventRecord
    ''' <summary>The snapshot block ComCmd.ReadMoreEventLog_Small reads.</summary>
    Public MoreEventRecord_SmallAddr As UInteger
End Module
