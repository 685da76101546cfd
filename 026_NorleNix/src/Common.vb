' Holds the program-wide shared state that forms and device code read and write: the link kind and
' its clients, the main window's controls, command flags, reply buffers, display-picture buffers,
' and the language and alarm settings. A parallel set of fields whose names end in Show mirrors
' the main connection fields. Calc_CRC works with ShiftR to keep a running 16-bit check value in
' CRCH and CRCL across calls, so a caller seeds both bytes before the first data byte and reads
' them after the last. The class also serves as a base class: its overridable tree, cycle and file
' methods do nothing until a derived class supplies them.
Imports System.Windows.Forms
Imports System.IO.Ports
Imports System.Drawing
Imports System.Resources


Public Class Common
    ''' <summary>
    ''' Because userPagePic and isLoadPicture are Shared, creating any Common object resets them for
    ''' the whole program. With a cloud link, it also clears ReadConfig_OK_Flag.
    ''' </summary>
    Public Sub New()
        ' ComStyle is a Byte, so this compares it with the enum's number, 4.
        If ComStyle = _ComType.Cloud Then
            ReadConfig_OK_Flag = False
        End If

        userPagePic = Nothing

        isLoadPicture = False
    End Sub

    ''' <summary>
    ''' LoadTree, TreeViewEvents and Main_Cycle are empty hooks here, and derived classes override
    ''' them.
    ''' </summary>
    Public Overridable Sub LoadTree(ByRef TV As TreeView)
    End Sub

    Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
    End Sub

    Public Overridable Sub Main_Cycle()
    End Sub

    ''' <summary>
    ''' A Visual Basic Function with an empty body returns its type's default value. So SaveFile,
    ''' LoadFile and ConvertConfigFile all report False unless a derived class overrides them.
    ''' </summary>
    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
    End Function

    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
    End Function

    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
    End Function

    ''' <summary>
    ''' Applies the culture to the frame form first, then to each open MDI child. SetLanguage's
    ''' Boolean result is not checked, so a bad culture name leaves the forms unchanged and raises
    ''' nothing here.
    ''' </summary>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            For Each childFrm As Form In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, childFrm)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Starts a fixed executable from the program's startup folder, but only if the file exists.
    ''' Every exception is swallowed, so the caller gets no sign that the start failed.
    ''' </summary>
    Public Shared Sub OpeniGMP6()
        Try
            Dim exePath As String = Application.StartupPath & "\iGMP6.exe"
            If Microsoft.VisualBasic.FileIO.FileSystem.FileExists(exePath) Then
                Process.Start(exePath)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Groups one Boolean or numeric field per command name. The program keeps a single shared copy
    ''' of it in ComCmd.
    ''' </summary>
    Public Structure Cmd
        Dim RConfig As Boolean
        Dim WConfig As Boolean
        Dim RemoteControl As Byte
        Dim RData As Byte
        Dim RModeConfig As Boolean
        Dim RLCDDisPlay As Boolean
        Dim ClrEventLog As Boolean
        Dim ReadEventLog As Boolean
        Dim ReadJZData As Boolean
        Dim WriteJZData As UInteger
        Dim ReadMonitorData As Boolean
        Dim ReadSyncConfig As Boolean
        Dim WritePicture As Boolean
        Dim ReadExpJZData As Boolean
        Dim WriteZiKuFlag As Boolean
        Dim WriteFlag As Boolean
        Dim WriteChars As Boolean
        Dim WriteLangString As Boolean
        Dim ReadUnicode As Boolean
        Dim ReadMoreEventLog_Big As Boolean
        Dim ReadMoreEventLog_Small As Boolean
        Dim ClrMoreEventLog As Boolean
        Dim ReadPLCDebugData As Boolean
        Dim WritePLC As Boolean
        Dim ReadPLC As Boolean
        Dim WriteMAC As Boolean
        Dim HGMS61OldV As Boolean
        Dim ReadSQBFlag As Boolean
        Dim StartReadSQB As Boolean
        Dim StopReadSQB As Boolean
        Dim SQBJZData As Boolean
        Dim Resore As Byte
        Dim StartReadSQBTWO As Boolean
        Dim Curve1 As Byte
        Dim Curve2 As Byte
        Dim Curve3 As Byte
        ''' <summary>
        ''' Choose61 is Shared, so it holds one value for the whole program rather than one per Cmd
        ''' copy. It starts with the same text as ContrType.HGM6100N.
        ''' </summary>
        Public Shared Choose61 As String = "HGM6100N"
    End Structure

    ''' <summary>
    ''' Several constants hold identical text, such as the three HGMS61 constants and the three
    ''' HGMS62 constants, so a string comparison cannot tell them apart. Where a display name joins
    ''' variants with "/", a separate Read or Str1 constant holds the single name. InitType is the
    ''' only per-instance field.
    ''' </summary>
    Public Structure ContrType
        Public Const HGM9500N_Str As String = "HGM9500N"
        Public Const HGM9510N_Str As String = "HGM9510N/HV"
        Public Const HGM9520N_Str As String = "HGM9520N/HV"
        Public Const HGM9500N_CHP_Str As String = "HGM9500N-CHP"
        Public Const HGM9510N_CHP_Str As String = "HGM9510N-CHP"
        Public Const HGM9520N_CHP_Str As String = "HGM9520N-CHP"
        Public Const HGM9400N_Str As String = "HGM9400N"
        Public Const HGM9410N_Str As String = "HGM9410N/LT"
        Public Const HGM9420N_Str As String = "HGM9420N/LT"
        Public Const HGM9530N_Str As String = "HGM9530N/HMB9700"
        Public Const HGM9530N_ReadStr As String = "HGM9530N"
        Public Const HPC9800_Str As String = "HPC9800"
        Public Const HGM7100N_Str As String = "HGM7100"
        Public Const HGM7110N_Str As String = "HGM7110N"
        Public Const HGM7120N_Str As String = "HGM7120N"
        Public Const HGM6100N As String = "HGM6100N"
        Public Const HGM6100CAN As String = "HGM6100CAN"
        Public Const HGM6110NNCCAN_Str As String = "HGM6110N/NC/CAN"
        Public Const HGM6120NNCCAN_Str As String = "HGM6120N/NC/CAN"
        Public Const HGM6110N_Str As String = "HGM6110N/NC"
        Public Const HGM6120N_Str As String = "HGM6120N/NC"
        Public Const HGM6110CAN_Str As String = "HGM6110CAN"
        Public Const HGM6120CAN_Str As String = "HGM6120CAN"
        Public Const HGM6100LT_Str As String = "HGM6100LT"
        Public Const HGM6110LT_Str As String = "HGM6110LT"
        Public Const HGM6120LT_Str As String = "HGM6120LT"
        Public Const HGM6100Z_Str As String = "HGM6100Z"
        Public Const HGM6110Z_Str As String = "HGM6110Z"
        Public Const HGM6120Z_Str As String = "HGM6120Z"
        Public Const HGM6100N_4G_Str As String = "HGM6100N-4G"
        Public Const HGM6110N_4G_Str As String = "HGM6110N/CAN-4G"
        Public Const HGM6120N_4G_Str As String = "HGM6120N/CAN-4G"
        Public Const HGM400N_Str As String = "HGM400N"
        Public Const HGM410N_Str As String = "HGM410N"
        Public Const HGM420N_Str As String = "HGM420N"
        Public Const HGM3020_Str As String = "HGM3020"
        Public Const HGM1790N_Str As String = "HGM1790N"
        Public Const HGM1790CAN_Str As String = "HGM1790CAN"
        Public Const HGM4000N_Str As String = "HGM4000N"
        Public Const HGM4010N_Str As String = "HGM4010N/NC/CAN"
        Public Const HGM4020N_Str As String = "HGM4020N/NC/CAN"
        Public Const HGM4010N_Str1 As String = "HGM4010N"
        Public Const HGM4020N_Str1 As String = "HGM4020N"
        Public Const HGM4010N_DC_Str As String = "HGM4010N-DC"
        Public Const HGM4000N_5_Str As String = "HGM4000N-5"
        Public Const HGM4010N_5_Str As String = "HGM4010N/NC-5"
        Public Const HGM4020N_5_Str As String = "HGM4020N/NC-5"
        Public Const HGM4100LT_Str As String = "HGM4100LT"
        Public Const HGM4110LT_Str As String = "HGM4110LT"
        Public Const HGM4120LT_Str As String = "HGM4120LT"
        Public Const HGM4100Z_Str As String = "HGM4100Z"
        Public Const HGM4110Z_Str As String = "HGM4110Z"
        Public Const HGM4120Z_Str As String = "HGM4120Z"
        Public Const HGM7200N_Str As String = "HGM7200"
        Public Const HGM7220S_Str As String = "HGM7220S"
        Public Const HGM7220N_Str As String = "HGM7220N"
        Public Const HES7120_PV_Str As String = "HES7120-PV"
        Public Const HES9510_Str As String = "HES9510"
        Public Const HGMS61_Str As String = "HGMS61"
        Public Const HGMS61M_Str As String = "HGMS61"
        Public Const HGMS61D_Str As String = "HGMS61"
        Public Const HGMS61M_Str1 As String = "HGMS61M"
        Public Const HGMS61D_Str1 As String = "HGMS61D"
        Public Const EP4300_Str As String = "EP4300"
        Public Const HES9570_Str As String = "HES9570"
        Public Const HMU8_9570_Str As String = "HMU8-9570"
        Public Const HGMS62_Str As String = "HGMS62"
        Public Const HGMS62M_Str As String = "HGMS62"
        Public Const HGMS62D_Str As String = "HGMS62"
        Public Const HGM9700_Str As String = "HGM9700"
        Public Const HGM8510_Str As String = "HGM8510-M"
        Public Const HGM8510Show_Str As String = "HGM8510-D"
        Public Const HGM8510_Title_Str As String = "HGM8510"
        Public Const HGM1791_Str As String = "HGM1791/HGM1791CAN"
        Public Const HGM1791Read_Str As String = "HGM1791"
        Public Const HGM1791LT_Str As String = "HGM1791LT/HGM1791LT-CAN"
        Public Const HGM1791LTRead_Str As String = "HGM1791LT"
        Public Const PCC95_Str As String = "PCC95"
        Public Const EP4301_Str As String = "EP4301"
        Public Const DALLETOR_SWT As String = "DALLETOR-SWT"
        Public Const HGM6100N_5 As String = "HGM6100N-5"
        Public Const HGM6110N_5_Str As String = "HGM6110N/NC-5"
        Public Const HGM6120N_5_Str As String = "HGM6120N/NC-5"
        Public InitType As String
    End Structure


    ''' <summary>
    ''' Links a curve's XML nodes to its parsed type and points. selectCurve holds the one currently
    ''' chosen.
    ''' </summary>
    Public Structure CurveInfo
        Dim CurveTypeNode As Xml.XmlNode
        Dim CurveNode As Xml.XmlNode
        Dim CurveNameNode As Xml.XmlNode
        Dim CurvePointNode As Xml.XmlNode
        Dim CurveType As CurveType
        Dim PointXY() As Point
    End Structure
    Public Enum CurveType
        温度
        压力
        液位
        其他
    End Enum
    Public Shared selectCurve As CurveInfo

    ''' <summary>
    ''' The parts name the three languages in many spellings; each spelling is one more name for
    ''' the same value. Russian is read by one screen and is never set.
    ''' </summary>
    Enum _Language
        简体中文 = 0
        英文 = 1
        繁体中文 = 2
        ''' <summary>
        ''' These aliases share values, so Enum.Parse accepts any spelling. ToString on a value,
        ''' however, may return any of that value's names, so compare values, not names.
        ''' </summary>
        C = 0
        CH = 0
        Chinese = 0
        CHINESE_SIMPLIFIED = 0
        CHN = 0
        CH_S = 0
        CN = 0
        CSimple = 0
        C_SIMPLECHINESE = 0
        Chi = 0
        Chinese_S = 0
        L_Chinese = 0
        LAN_CN = 0
        Language_C = 0
        Language_CH = 0
        Language_CHINESE = 0
        Language_CN = 0
        SimpCh = 0
        SimpChinese = 0
        SimpleChinese = 0
        Simple_Chinese = 0
        Simpli_Chinese = 0
        Simplified = 0
        _SimpChinese = 0
        zh_CN = 0
        中文 = 0
        中文简体 = 0
        汉语 = 0
        文字简体 = 0
        语言简体 = 0
        固定值_C = 0
        English = 1
        _English = 1
        CHINESE_FANTI = 2
        CHINESE_TRADITIONAL = 2
        CHT = 2
        CH_T = 2
        CTraditional = 2
        C_TRADITIONALCHINESE = 2
        ChineseFantizi = 2
        ChineseTrad = 2
        Chinese_T = 2
        Chinesefan = 2
        Complex_Chinese = 2
        FARChinese = 2
        Hongkong = 2
        LAN_TW = 2
        L_TraditionalChinese = 2
        Language_TAIWAN = 2
        Language_TW = 2
        TAIWAN = 2
        TChinese = 2
        TRADITIONAL = 2
        TW = 2
        Taiwanese = 2
        Tr = 2
        TraChinese = 2
        TradCh = 2
        TradChinese = 2
        TraditionalChinese = 2
        ZH_TW = 2
        _TraChinese = 2
        中文繁体 = 2
        文字繁体 = 2
        语言繁体 = 2
        固定值_TW = 2
        繁体 = 2
        繁体语言 = 2
        繁體中文 = 2
        文体 = 2
        Russian = 3
    End Enum
    Public Shared Language As _Language = _Language.简体中文
    ' FrmWarning reads isLoadPicture.
    Public Shared isLoadPicture As Boolean
    
    ''' <summary>
    ''' The first nine members take 0 to 8 in order, so 无报警 is 8. Every member after them is an
    ''' alias of one of those nine.
    ''' </summary>
    Enum _AlarmType
        报警停机
        跳闸停机
        跳闸不停机
        警告
        指示
        公共安全跳闸停机报警
        公共安全跳闸报警
        公共闭锁报警
        无报警
        ' Other spellings the parts use, each the same value as its kind above.
        ShutdownAlarm = 报警停机
        ShutDuanAlarm = 报警停机
        停机报警 = 报警停机
        停机 = 报警停机
        故障 = 报警停机
        TrippingStopAlarm = 跳闸停机
        TrippingAlarm = 跳闸不停机
        WarnAlarm = 警告
        警告报警 = 警告
        Alarm = 警告
        NiVaAlarm = 警告
        McbNoCloseAlarm = 警告
        OutOfSyncAlarm = 警告
        HelpAlarm = 指示
        NoAlarm = 无报警
        非法值 = 无报警
        AlShutDown = 报警停机
        重故障 = 报警停机
        重停机 = 报警停机
        AlTripStop = 跳闸停机
        三段保护 = 跳闸停机
        延迟停机 = 跳闸停机
        AlTrip = 跳闸不停机
        AlWarnning = 警告
        报警 = 警告
        告警 = 警告
        AlModuleNo = 无报警
        正常 = 无报警
        其他 = 无报警
    End Enum
    Public Shared AlarmType As _AlarmType = _AlarmType.无报警

    ''' <summary>
    ''' Tcp and SSIP_Com both equal TCP_IP. ComStyle stores this number as a Byte, while
    ''' ComStyleShow holds the enum type itself.
    ''' </summary>
    Public Enum _ComType
        None = 0
        COM = 1
        USB = 2
        TCP_IP = 3
        Cloud = 4
        CAN = 5
        ' Other spellings the program uses for the same links.
        No = 0
        SSerial_Com = 1
        SUSB_Com = 2
        Tcp = 3
        SSIP_Com = 3
        YunMao = 4
    End Enum

    Public Shared TCPClient As ModbusTCP
    Public Shared TCPCloudClient As BaseClass.TCPClient

    ''' <summary>
    ''' fr is created when the class is first used, whereas Frm_MDI and the control fields stay
    ''' Nothing until something assigns them.
    ''' </summary>
    Public Shared fr As New Form
    Public Shared Frm_MDI As Form
    Public Shared TopLable As Label

    Public Shared ProgressBar As ToolStripProgressBar
    Public Shared ProgressBarFont As ToolStripProgressBar
    Public Shared ToolStripStatusLabel4 As ToolStripStatusLabel
    Public Shared MainMenu As MenuStrip
    Public Shared MainTool As ToolStrip
    Public Shared TreeView_Main As TreeView
    Public Shared BtnCancel As ToolStripSplitButton

    Public Shared CancelFlag As Boolean = False
    Public Shared CommOk As Boolean = False
    Public Shared ModAddr As Byte


    ''' <summary>
    ''' There are three picture sizes: 132×64, 240×128 and 128×64.
    ''' </summary>
    Public Const picWidth = 132
    Public Const picHeight = 64
    Public Const picWidth95 = 240
    Public Const picHeight95 = 128
    Public Const picWidth64 = 128
    Public Const picHeight64 = 64

    ''' <summary>
    ''' The array is 8 byte rows by 132 columns. Eight rows of 8 bits each give 64, which matches
    ''' picHeight.
    ''' </summary>
    Public Shared PicData(7, picWidth - 1) As Byte
    ''' <summary>
    ''' The array is 16 byte rows by 240 columns, and 16 × 8 bits gives the 128-pixel height. No
    ''' array here is sized for the 128×64 constants.
    ''' </summary>
    Public Shared PicData95(15, picWidth95 - 1) As Byte
    Public Shared warnFrmShow As Boolean = False
    Public Shared PicofConfig As Boolean = False

    Public Shared warnFrm As Form
    Public Shared warnFrm64 As Form
    Public Shared warnFrm95 As Form
    Public Shared userPagePic As Bitmap = Nothing


    Public Shared CurrentMonitorModuleName As String
    Public Shared FrmSelectCurve As Form
    
    Public Shared _CAN_DeviceType As Integer = 4
    Public Shared _CAN_DeviceInd As Integer = 0
    Public Shared _CAN_CANInd As Integer = 0
    Public Shared _CAN_Select As Integer = 0


    ''' <summary>
    ''' The CAN connect and start states both begin False, and the bus rate defaults to 250000.
    ''' </summary>
    Public Shared _CAN_ConnectStatus As Boolean = False
    Public Shared _CAN_StartStatus As Boolean = False
    Public Shared _CAN_Baud As Integer = 250000

    Public Shared MainIP As String = ""
    Public Shared ReadRunDataFlag As Boolean = False
    Public Shared frmSBQOpen As Boolean = False

#Region "通信相关变量"

    Public Shared ComStyle As Byte

    Public Shared ComCmd As Cmd

#Region "连接相关"
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit, carrying VH's low bit into VL's top bit. For
    ''' example, VH=&amp;H03 and VL=&amp;H04 (0x0304) become VH=&amp;H01 and VL=&amp;H82 (0x0182).
    ''' </summary>
    Public Shared Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then
            VL = VL Or &H80
        End If
        VH = VH \ 2
    End Sub
    '计算校验码
    Public Shared CRCL As Byte
    Public Shared CRCH As Byte
    ''' <summary>
    ''' Folds one byte into the running check value CRCH:CRCL. The byte is first XORed into the low
    ''' half. Then, for each of eight steps, the value shifts right one bit, and if the bit shifted
    ''' out was 1, it is XORed with &amp;HA001 (&amp;HA0 into the high byte, &amp;H01 into the low
    ''' byte). For example, starting from &amp;HFFFF, the byte &amp;H01 leaves &amp;H807E. Because
    ''' the state is Shared, two frames cannot be checked at the same time.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer
        CRCL = CRCL Xor Va
        For i = 0 To 7
            If (CRCL And &H1) = &H1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    Public Shared COM As SerialPort
    ''' <summary>
    ''' Waits num milliseconds. A tick is 100 ns, so the wait is num × 10000 ticks; for example, 50
    ''' gives 500000 ticks. DoEvents keeps the window responsive, but it also lets other handlers
    ''' run during the wait, including ones that call DelayTime again.
    ''' </summary>
    Public Shared Sub DelayTime(ByVal num As Long)
        Dim beforTime As Date = Now
        Dim afterTime As Date
        Do
            System.Windows.Forms.Application.DoEvents()
            afterTime = Now
        Loop While (afterTime.Ticks - beforTime.Ticks) < (num * 10000)
    End Sub
    ''' <summary>
    ''' A serial port kept separate from COM for the Show set of connection fields.
    ''' </summary>
    Public Shared COMShow As New SerialPort
    Public Shared USB_Com As Boolean
#End Region


    '读取PC发出的命令状态（0x11-成功，0x12-失败，0x13-CRC校验失败，0x14-命令不支持，0x88-功能码不支持，0x89-数据范围溢出，0x99-CRC校验不匹配）
    Public Shared YzCode As Byte
    '应答数据
    Public Shared InData() As UInt16
    ''' <summary>
    ''' A status byte kept separately for TCP replies, apart from YzCode.
    ''' </summary>
    Public Shared TCPYzCode As Byte

    Public Shared Tmr_Rxd_Flag As Boolean
    Public Shared Com_Hold As Boolean
    ''' <summary>
    ''' Com_Err and ComData_Err start True, so the link counts as failed until an exchange clears
    ''' them.
    ''' </summary>
    Public Shared Com_Err As Boolean = True
    Public Shared Com_Refresh As Boolean = False
    Public Shared ComData_Err As Boolean = True

    ''' <summary>
    ''' Parallel to ComStyle, TCPClient, InData and ModAddr, but used for the Show connection.
    ''' </summary>
    Public Shared ComStyleShow As _ComType
    Public Shared TCPClientShow As ModbusTCP
    Public Shared InDataShow() As UInt16
    Public Shared RealTimeByteData() As Byte
    Public Shared ModAddrShow As Byte
    Public Shared MainConnContrType As String = ""
    Public Shared ShowConnContrType As String = ""
    Public Shared Com_ErrShow As Boolean = True
    Public Shared ComDataShow_Err As Boolean = True
    Public Shared ShowIP As String = ""
    Public Shared ReadContrName As Boolean = False

#End Region

    Public Shared CurrentDiffName As String
    Public Shared ContrConfigName As String
    ''' <summary>
    ''' ContrMonitorName and ContrVer are instance fields, unlike the Shared fields above, so each
    ''' Common object holds its own values.
    ''' </summary>
    Public ContrMonitorName As String
    Public ContrVer As String

End Class
