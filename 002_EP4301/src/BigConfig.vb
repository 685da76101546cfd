''' <summary>
''' One block of consecutive controller registers starting at Addr. Entry i of ConfigList sits at
''' register Addr + i.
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

    Private _ConfigList As New List(Of Config)
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Int16, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim c As New Config
            c.InitValue = InitValue(i)
            c.IndataValue = InitValue(i)
            c.ModValue = InitValue(i)
            c.Address = Addr + i
            ConfigList.Add(c)
        Next
    End Sub

    ''' <summary>Reads the whole block; IndataValue and ModValue both take the controller's values.</summary>
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        If Not Common_EP4301.ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, 0) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).IndataValue = Define_EP4301.InData(i)
            ConfigList(i).ModValue = Define_EP4301.InData(i)
        Next
        Return True
    End Function

    ''' <summary>Reads the whole block into ModValue only, so edited values stay pending for WriteConfig.</summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then Return False
        If Not Common_EP4301.ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, 0) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = Define_EP4301.InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes (FC 6) each entry whose IndataValue differs from ModValue. The progress bar goes from
    ''' BarValue by AvgBar over the block. Entry 73 of block 1000 (the module password) is written
    ''' only when IFWriteContrPassword is set.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim PerBar As Double = AvgBar / ConfigList.Count
        Dim i As Integer = 0
        While i < ConfigList.Count
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue AndAlso Not (Me Is BigConfig_1000 And i = 73 And Not IFWriteContrPassword) Then
                If Common.CancelFlag Then Return False
                If Not Common_EP4301.ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, 0) Then
                    If MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                        Continue While
                    End If
                    Return False
                End If
            End If
            Common.ProgressBar.Value = BarValue + Int(i * PerBar)
            i += 1
        End While
        Return True
    End Function

    ''' <summary>Marks every entry as matching the controller.</summary>
    Public Sub IndataValue_to_ModValue()
        For Each c As Config In ConfigList
            c.ModValue = c.IndataValue
        Next
    End Sub

End Class

''' <summary>
''' One controller register: InitValue is the default, IndataValue the value shown, saved and
''' written, ModValue the last value read from (or written to) the controller.
''' </summary>
Public Class Config
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
