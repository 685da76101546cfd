''' <summary>
''' Mirrors a contiguous block of device registers as a list of Config items, one per address,
''' starting at Addr. Each item keeps three values: its default from construction, ModValue as last
''' read from the device, and IndataValue as the value to send. ReadConfig does a block read with
''' code 3 and copies InData into both read values. ReadModValue refreshes only ModValue, and
''' InitValue copies the defaults back into IndataValue. WriteConfig then sends, with code 6, only
''' the items whose IndataValue differs from ModValue, and advances the shared progress bar as it
''' goes.
''' </summary>
Public Class BigConfig
    ''' <summary>
    ''' InitValue must hold at least ConfigNum entries. Item addresses run Addr, Addr+1 and so on,
    ''' and each must fit the UInt16 Address.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Me.Addr = BigConfigAddr
        Me.Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim Item As New Config
            Item.InitValue = InitValue(i)
            Item.IndataValue = InitValue(i)
            Item.ModValue = InitValue(i)
            Item.Address = Addr + i
            ConfigList.Add(Item)
        Next
    End Sub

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
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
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

    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        ' A successful read is expected to leave ConfigList.Count words in InData, in address
        ' order. Both values take them, so no item counts as changed afterwards.
        If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then
            For index = 0 To ConfigList.Count - 1
                ConfigList(index).IndataValue = InData(index)
                ConfigList(index).ModValue = InData(index)
            Next
            Return True
        End If
        Return False
    End Function

    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        ' Only ModValue is refreshed, so edits held in IndataValue survive and stay pending for
        ' WriteConfig.
        If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count) Then
            For index = 0 To ConfigList.Count - 1
                ConfigList(index).ModValue = InData(index)
            Next
            Return True
        End If
        Return False
    End Function

    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' This is the progress share per item. For example, AvgBar 20 over 40 items gives 0.5, so
        ' item 10 moves the bar to BarValue + 5.
        Dim tempInt As Double = AvgBar / ConfigList.Count
        For i As Int16 = 0 To ConfigList.Count - 1
            ' Unchanged items send nothing but still advance the progress bar.
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                If Me Is BigConfig_Module AndAlso i = 3 And (IFWriteContrPassword = False Or TempContrPassword = "") Then  '清除密码失败，可能是密码没发现，导致不能继续执行，关闭串口后3322消失，连接不上，再连接上，已经到了50级权限，所以不能恢复默认值
                    Continue For  '有可能清除密码失败，就导致后面的不能继续执行
                ElseIf Me Is BigConfig_Module AndAlso i >= 11 And i <= 16 And NorleNix.Common.ComCmd.WriteMAC = False Then
                    ' Setting i to 16 makes Next resume at 17, so items 11 through 16 are all left
                    ' unwritten while WriteMAC is off.
                    i = 16
                    Continue For
                End If
                ' This is checked before each pending write, so a cancel stops before the next
                ' register is sent.
                If NorleNix.Common.CancelFlag Then
                    Return False
                End If
                ' Each changed item is written on its own, to its own Address.
                If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue) Then
                    If MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Exclamation Or MsgBoxStyle.RetryCancel Or MsgBoxStyle.DefaultButton1) = MsgBoxResult.Retry Then
                        ' Stepping i back cancels the Next increment, so the same item is tried
                        ' again until it succeeds or the user picks Cancel.
                        i = i - 1
                    Else
                        Return False
                    End If
                End If
            End If
            NorleNix.Common.ProgressBar.Value = BarValue + Int(i * tempInt)
        Next
        Return True
    End Function

    ''' <summary>
    ''' This resets every pending value to the constructor defaults. A following WriteConfig sends
    ''' only those that differ from ModValue.
    ''' </summary>
    Public Sub InitValue()
        For Each Item In ConfigList
            Item.IndataValue = Item.InitValue
        Next
    End Sub
End Class

''' <summary>
''' Holds one register of a BigConfig block. WriteConfig compares IndataValue, the value to send,
''' with ModValue, the value last read.
''' </summary>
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

    Private _Address As UInt16
    Public Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal value As UInt16)
            _Address = value
        End Set
    End Property

    Private _InitValue As UInt16
    Public Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UInt16)
            _InitValue = value
        End Set
    End Property

    Private _ModValue As UInt16
    Public Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UInt16)
            _ModValue = value
        End Set
    End Property

    Private _IndataValue As UInt16
    Public Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UInt16)
            _IndataValue = value
        End Set
    End Property
End Class
