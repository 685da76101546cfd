''' <summary>
''' One block of consecutive configuration registers. IndataValue is the value the program holds
''' (edited on the screens, loaded from a file, written to the device); ModValue the last value
''' read from the device.
''' </summary>
Public Class BigConfig
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim Item As New Config
            Item.InitValue = InitValue(i)
            Item.IndataValue = InitValue(i)
            Item.ModValue = InitValue(i)
            Item.Address = Addr + i
            ConfigList.Add(Item)
        Next
    End Sub

    Public Property Addr As UInteger
    Public Property Name As String
    Public Property IfRWValue As Boolean
    Public Property ConfigList As New List(Of Config)

    ''' <summary>Reads the block; both values then match the device.</summary>
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        If Not ReadWriteData(ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).IndataValue = InData(i)
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>Reads the block into ModValue only, so the values held stay as edited.</summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then Return False
        If Not ReadWriteData(ModAddr, 3, Addr, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes (function 6) each register whose held value differs from the device's. The module
    ''' password (Module offset 3) goes only when a password change was asked for, the MAC (Module
    ''' 11 to 16) only with ComCmd.WriteMAC. A failed register offers Retry or Cancel.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim PerBar As Double = AvgBar / ConfigList.Count
        For i As Integer = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                If Me Is BigConfig_Module AndAlso i = 3 AndAlso (IFWriteContrPassword = False Or TempContrPassword = "") Then
                    Continue For
                ElseIf Me Is BigConfig_Module AndAlso i >= 11 AndAlso i <= 16 AndAlso ComCmd.WriteMAC = False Then
                    i = 16
                    Continue For
                End If
                If CancelFlag Then Return False
                If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue) Then
                    If MsgBox(Info(ParaSet_9500N.info_Text.写入数据失败), MsgBoxStyle.Exclamation Or MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                        i = i - 1
                    Else
                        Return False
                    End If
                End If
            End If
            NorleNix.Common.ProgressBar.Value = BarValue + Int(i * PerBar)
        Next
        Return True
    End Function

    Public Sub InitValue()
        For Each Item In ConfigList
            Item.IndataValue = Item.InitValue
        Next
    End Sub
End Class

Public Class Config
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
