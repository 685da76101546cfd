''' <summary>
''' The rest of the family's communication module (Common_9500N.vb, shipped in 019's folder).
''' </summary>
Partial Module Common_9500N
    ''' <summary>The tree LoadTree last filled.</summary>
    Public Tree As TreeView

    ''' <summary>
    ''' The text of Index in the current language, from one list in three languages; the seven-list
    ''' form above picks between the HGM9510N/HV's lists and the other models'.
    ''' </summary>
    Public Function GetLanString(ByVal Index As Integer, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String
        Return SharedFun.GetLanString(Index, Str_C, Str_TW, Str_E)
    End Function

    ''' <summary>
    ''' The first AIN16 (M02) expansion module's block: the block at 5300 that the HGM9500N holds
    ''' as BigConfig_EXPAIN23_1 (its sensor names are what the alarm texts show).
    ''' </summary>
    Public ReadOnly Property BigConfig_AIN16_M02_1 As BigConfig
        Get
            Return BigConfig_EXPAIN23_1
        End Get
    End Property

    ''' <summary>
    ''' After a configuration read, greys the tree's nodes of the blocks the controller does not
    ''' have at its software version (RealTimeData(169)): AIN8 from 15, AIN23 from 60, MIO14 from
    ''' 62, the 8600 block (charger, ECU oil pressure) from 66. With Flag False every node shows
    ''' as available.
    ''' </summary>
    Public Sub SetTreeviewDisplay(ByVal Flag As Boolean)
        If Tree Is Nothing Then Exit Sub
        Dim ver As UShort = RealTimeData(169)
        For Each key As String In {"AIN8", "AIN23_1", "AIN23_2", "MIO14", "Charger8600", "PressureSensorECU"}
            Dim found() As TreeNode = Tree.Nodes.Find(key, True)
            If found.Length = 0 Then Continue For
            Dim needed As UShort
            Select Case key
                Case "AIN8" : needed = 15
                Case "MIO14" : needed = 62
                Case "Charger8600", "PressureSensorECU" : needed = 66
                Case Else : needed = 60
            End Select
            found(0).ForeColor = If(Flag AndAlso ver < needed, SystemColors.GrayText, SystemColors.WindowText)
        Next
    End Sub
End Module
