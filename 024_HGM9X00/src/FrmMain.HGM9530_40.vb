Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The HGM9530 and HGM9540 tree: the HGM9510/9520 layout, plus the two AIN24 expansion modules
    ''' (basic settings and flexible sensors 15 to 24) and the AIN8 module (basic settings and
    ''' flexible sensors 1 to 8) before PLC, and their monitor pages, in the language of InitValue(1).
    ''' </summary>
    Public Sub HGM9000_9530_40()
        HGM9000_9510_20()
        Dim L As Integer = IIf(InitValue(1) = 0, 0, IIf(InitValue(1) = 2, 2, 1))
        Dim AIN24() As String = {"扩展AIN24模块", "Expansion AIN24 ", "擴展AIN24模塊"}
        Dim AIN8() As String = {"扩展AIN8模块", "Expansion AIN8", "擴展AIN8模塊"}
        Dim Basic() As String = {"基本设置", "Basic Settings", "基本設置"}
        Dim Sensor() As String = {"可编程传感器", "Flexible Sensor ", "可編程傳感器"}
        Dim Events() As String = {"历史记录及模块信息", "Event Log and Module Info", "歷史記錄及模塊信息"}

        TreeView1.BeginUpdate()
        With TreeView1.Nodes(0).Nodes
            Dim At As Integer = .IndexOfKey("PLC")
            If At < 0 Then At = .Count
            .Insert(At, "AIN24_1", AIN24(L).Trim() & IIf(L = 1, " 1", "1"))
            .Insert(At + 1, "AIN24_2", AIN24(L).Trim() & IIf(L = 1, " 2", "2"))
            .Insert(At + 2, "AIN8", AIN8(L))
        End With
        For Each Key As String In New String() {"AIN24_1", "AIN24_2"}
            With TreeView1.Nodes(0).Nodes(Key).Nodes
                .Add(Basic(L))
                For i As Integer = 15 To 24
                    .Add(Sensor(L) & i)
                Next
            End With
        Next
        With TreeView1.Nodes(0).Nodes("AIN8").Nodes
            .Add(Basic(L))
            For i As Integer = 1 To 8
                .Add(Sensor(L) & i)
            Next
        End With
        With TreeView1.Nodes(1).Nodes
            Dim At As Integer = .Count
            For i As Integer = 0 To .Count - 1
                If .Item(i).Text = Events(L) Then At = i
            Next
            .Insert(At, AIN24(L).Trim())
            .Insert(At + 1, AIN8(L))
        End With
        TreeView1.EndUpdate()
    End Sub
End Class
