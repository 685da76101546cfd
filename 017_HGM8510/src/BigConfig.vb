Option Strict On
Imports NorleNix
''' <summary>
''' Holds one block of consecutive device registers starting at Addr. For each register it keeps a
''' default (InitValue), the device value (ModValue) and the value to be written (IndataValue);
''' reads fill the whole block with one command, and writes send only the entries whose two values
''' differ.
''' </summary>
Public Class BigConfig
    Private _Addr As UInteger
    Public Property Addr() As UInteger
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInteger)
            _Addr = value
        End Set
    End Property
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Private _ReadValue As Boolean
    ''' <summary>
    ''' IfRWValue reads and writes the field _ReadValue; nothing in this class uses it.
    ''' </summary>
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property
    ''' <summary>
    ''' Created here so the constructor can Add to it; the setter can replace it, including with
    ''' Nothing, which the read methods check before use.
    ''' </summary>
    Private _ConfigList As New List(Of Config)
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property
    ''' <summary>
    ''' Builds ConfigNum entries with addresses BigConfigAddr, BigConfigAddr + 1 and so on, each
    ''' starting with all three values equal to InitValue(i), so no entry counts as changed until
    ''' edited. InitValue needs at least ConfigNum elements, and a ConfigNum of zero or less leaves
    ''' the list empty.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        Dim i As Integer
        For i = 0 To ConfigNum - 1
            Dim _Config As New Config
            _Config.InitValue = InitValue(i)
            _Config.IndataValue = InitValue(i)
            _Config.ModValue = InitValue(i)
            ' CUShort raises an OverflowException if Addr + i passes 65535; for example, Addr
            ' 65530 with 8 entries fails at i = 6.
            _Config.Address = CUShort(Addr + i)
            ConfigList.Add(_Config)
        Next
    End Sub
    ''' <summary>
    ''' Reads ConfigList.Count registers from Addr in one command (code 03), then overwrites both
    ''' IndataValue and ModValue, discarding unsaved edits. Returns False without touching the list
    ''' if the list is Nothing or the read fails.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        If Common_8510.ReadWriteData(ModAddr, 03, Addr, CUShort(ConfigList.Count), Nothing, -1, -1) = True Then '读命令
            Dim i As Integer
            For i = 0 To ConfigList.Count - 1
                ' Result i belongs to the register at Addr + i, the order in which the constructor
                ' assigned addresses.
                ConfigList(i).IndataValue = Define_8510.InData(i)
                ConfigList(i).ModValue = Define_8510.InData(i)
            Next
            Return True
        Else '读取失败
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same as ReadConfig, but it goes through ReadWriteDataShow and takes its results from
    ''' InDataShow.
    ''' </summary>
    Public Function ReadConfigShow() As Boolean
        If ConfigList Is Nothing Then Return False
        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, ShowParaCmdWord.ReadParameter, Addr, ConfigList.Count, Nothing, -1, -1) = True Then '读命令
            Dim i As Integer
            For i = 0 To ConfigList.Count - 1
                ConfigList(i).IndataValue = InDataShow(i)
                ConfigList(i).ModValue = InDataShow(i)
            Next
            Return True
        Else '读取失败
            Return False
        End If
    End Function
    ''' <summary>
    ''' Refreshes only ModValue, so edits held in IndataValue survive and are still seen as
    ''' differences by WriteConfig.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If

        If Common_8510.ReadWriteData(ModAddr, 03, Addr, CUShort(ConfigList.Count), Nothing, -1, -1) Then '读命令
            Dim i As Integer
            For i = 0 To ConfigList.Count - 1
                ConfigList(i).ModValue = Define_8510.InData(i)
            Next
            Return True
        Else
            Return False '读取失败
        End If
    End Function
    ''' <summary>
    ''' ReadWriteDataShow counterpart of ReadModValue, again leaving IndataValue untouched.
    ''' </summary>
    Public Function ReadModValueShow() As Boolean
        If ConfigList Is Nothing Then Return False
        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, ShowParaCmdWord.ReadParameter, Addr, ConfigList.Count, Nothing, -1, -1) = True Then '读命令
            Dim i As Integer
            For i = 0 To ConfigList.Count - 1
                ConfigList(i).ModValue = InDataShow(i)
            Next
            Return True
        Else '读取失败
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes IndataValue one register per call for each entry that differs from ModValue, and
    ''' moves the progress bar from BarValue by up to AvgBar. Returns False on cancel or when the
    ''' user declines a retry; writes already sent stay on the device.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim i As Short
        Dim PerBar As Double
        ' Example: AvgBar 20 over 10 entries gives a PerBar of 2, so after entry 3 the bar shows
        ' BarValue + 6.
        PerBar = CDbl(AvgBar) / ConfigList.Count
        For i = 0 To CShort(ConfigList.Count - 1)
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                '限制用户修改的参数，在List中设置，这个很关键！
                If Me Is BigConfig_Module Then
                    ' Entry 3 of BigConfig_Module is skipped unless IFWriteContrPassword is True
                    ' and TempContrPassword is non-empty.
                    If i = 3 And (IFWriteContrPassword = False Or TempContrPassword = "") Then Continue For '参数权限
                End If
                If Me Is BigConfig_Module Then
                    If i >= 11 And i <= 16 And Common.ComCmd.WriteMAC = False Then '如果不修改MAC不写MAC
                        ' Continue For resumes at 17, so the first changed entry in 11 to 16
                        ' causes the rest of that range to be skipped as well.
                        i = 16
                        Continue For
                    End If
                End If
                ' CancelFlag is checked before each changed entry, so a cancel takes effect at the
                ' next write.
                If Common.CancelFlag = False Then
                    If Common_8510.ReadWriteData(DataSource.PC, ReadWriteCmd.WriteNum, ConfigList(i).Address, ConfigList(i).IndataValue, Nothing, -1, -1) = False Then
                        '写命令
                        If MsgBox(Common_8510.Info(ParaSet_8510.info_Text.写入数据失败), vbRetryCancel Or vbExclamation) = vbRetry Then
                            ' Stepping i back one lets Next return to the same entry, so the write
                            ' repeats until it succeeds or the user cancels.
                            i = CShort(i - 1)
                        Else
                            Return False '写失败
                        End If
                    End If
                Else
                    Return False
                End If

            End If
            ' Also runs for unchanged and skipped entries, so the bar advances steadily with i.
            Common.ProgressBar.Value = CInt(BarValue + Int(i * PerBar))
        Next
        Return True
    End Function
    ''' <summary>
    ''' Display-block twin of WriteConfig through ReadWriteDataShow, with no password check; entries
    ''' 16 to 18 of BigConfig_DisplaySet are guarded by WriteMAC instead.
    ''' </summary>
    Public Function WriteConfigShow(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim i As Short
        Dim PerBar As Double
        PerBar = CDbl(AvgBar) / ConfigList.Count
        For i = 0 To CShort(ConfigList.Count - 1)
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                '限制用户修改的参数，在List中设置，这个很关键！
                If Me Is BigConfig_DisplaySet Then
                    If i >= 16 And i <= 18 And Common.ComCmd.WriteMAC = False Then '如果不修改MAC不写MAC
                        ' Continue For resumes at 19, skipping the rest of 16 to 18.
                        i = 18
                        Continue For
                    End If
                End If
                If Common.CancelFlag = False Then
                    If Mod_ReadWriteData.ReadWriteDataShow(DataSource.PC, ShowParaCmdWord.WriteParameter, ConfigList(i).Address, ConfigList(i).IndataValue, Nothing, -1, -1) = False Then
                        '写命令
                        If MsgBox(Common_8510.Info(ParaSet_8510.info_Text.写入数据失败), vbRetryCancel Or vbExclamation) = vbRetry Then
                            i = CShort(i - 1)
                        Else
                            Return False '写失败
                        End If
                    End If
                Else
                    Return False
                End If

            End If
            Common.ProgressBar.Value = CInt(BarValue + Int(i * PerBar))
        Next
        Return True
    End Function
    ''' <summary>
    ''' Resets only IndataValue to the defaults and leaves ModValue alone, so a later WriteConfig
    ''' sends each entry whose default differs from the last value read.
    ''' </summary>
    Public Sub InitValue()
        For Each _Config As Config In ConfigList
            _Config.IndataValue = _Config.InitValue
        Next
    End Sub

End Class
'单个配置结构体
Public Class Config
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Private _Address As UShort
    Public Property Address() As UShort
        Get
            Return _Address
        End Get
        Set(ByVal value As UShort)
            _Address = value
        End Set
    End Property
    ''' <summary>
    ''' Set once by the BigConfig constructor and copied back into IndataValue by
    ''' BigConfig.InitValue.
    ''' </summary>
    Private _InitValue As UShort
    Public Property InitValue() As UShort
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UShort)
            _InitValue = value
        End Set
    End Property
    ''' <summary>
    ''' Value as last read from the device; WriteConfig compares it with IndataValue to decide
    ''' whether to write.
    ''' </summary>
    Private _ModValue As UShort
    Public Property ModValue() As UShort
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UShort)
            _ModValue = value
        End Set
    End Property
    ''' <summary>
    ''' Value that WriteConfig sends; reads overwrite it except in ReadModValue and
    ''' ReadModValueShow.
    ''' </summary>
    Private _IndataValue As UShort
    Public Property IndataValue() As UShort
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UShort)
            _IndataValue = value
        End Set
    End Property
End Class
