''' <summary>
''' The state the DALLETOR-SWT screens and its communication cycle share: the configuration
''' blocks, the cycle step, the live data of the CAN stream and the flags the screens set.
''' </summary>
Module Global_1548
    Public BigConfig_1000 As New BigConfig(Addr_1000, Config_1000.总数, "Config_1000")
    Public BigConfig_1100 As New BigConfig(Addr_1100, Config_1100.总数, "Config_1100")
    Public BigConfig_1200 As New BigConfig(Addr_1200, Config_1200.总数, "Config_1200")
    Public BigConfig_1600 As New BigConfig(Addr_1600, Config_1600.总数, "Config_1600")
    Public BigConfig_1700 As New BigConfig(Addr_1700, Config_1700.总数, "Config_1700")
    Public BigConfig_2000 As New BigConfig(Addr_2000, Config_2000.总数, "Config_2000")
    Public BigConfig_3000 As New BigConfig(Addr_3000, Config_3000.总数, "Config_3000")
    Public BigConfig_4001 As New BigConfig(Addr_4001, Config_4001.总数, "Config_4001")

    ''' <summary>The blocks in the order readConfig and wirteConfig take them.</summary>
    Public Function AllBlocks() As BigConfig()
        Return {BigConfig_1000, BigConfig_1100, BigConfig_1200, BigConfig_1600, BigConfig_1700, BigConfig_2000, BigConfig_3000, BigConfig_4001}
    End Function

    ''' <summary>The step of WorkMain_1548.Main_BigCycle.</summary>
    Public WorkNum As Integer
    ''' <summary>True after a read: the open screen reloads from the blocks when its Enabled toggles.</summary>
    Public ReadValueFlag As Boolean
    ''' <summary>Register 1601 (the controller password) is written only while this is set.</summary>
    Public IFWriteContrPassword As Boolean

    Public Structure EventItem
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
    End Structure
    ''' <summary>The event log ReadMoreEventlog read.</summary>
    Public EventRecord() As EventItem

    ''' <summary>
    ''' The live words the CAN stream fills (frames &amp;H1815xx00 carry four words each at xx * 4);
    ''' the part's own, as CAN_BOOT.InData and Common.InData both stand in the files' imports.
    ''' </summary>
    Public InData(79) As UShort
    ''' <summary>Live words of the CAN stream (InData of CAN_BOOT), copied on every poll.</summary>
    Public RealTimeData(79) As UShort
    ''' <summary>Register 24: 1 while the controller streams live frames.</summary>
    Public NotifyState As Integer
    Public NotifyStart As Boolean
    Public NotifyStop As Boolean

    ''' <summary>The curves the oscilloscope screen shows, kept while it is closed.</summary>
    Public CheckCurve(5) As Boolean
    Public frmSBQShow As Boolean
    Public initOnce As Boolean
    Public SQBCount As Integer
    Public SQBInData As New List(Of UShort)
    Public DataByteList As New List(Of UShort)
    Public CurveInData() As UShort

    ''' <summary>Firmware update: the lines of the file and the request.</summary>
    Public StartUpdata As Boolean
    Public UpdataLines() As String = {}
    Public mTreeView As TreeView

    ''' <summary>Calibration: values to write (&amp;HFFFF = leave), their registers, and the values read from 9000 on.</summary>
    Public JZAddrUsed As Boolean
    Public JZDataBuf() As UShort = {}
    Public JZAddrDataBuf() As UShort = {}
    Public JZSJData(18) As UShort
End Module
