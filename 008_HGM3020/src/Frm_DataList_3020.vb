''' <summary>
''' A screen of live words: one row a word, its name and Data(Offset + row), refreshed every second
''' from the words the cycle reads. Where WriteAddr is given the values can be edited, and Write
''' hands them to Main_BigCycle's calibration step (JZDataBuf, ComCmd.WriteJZData = WriteAddr):
''' rows not edited stay &amp;HFFFF there and are skipped.
''' </summary>
Public Class Frm_DataList_3020
    Inherits Form

    Protected WithEvents Grid As New DataGridView
    Protected WithEvents Btn_Write As New Button
    Protected WithEvents Timer1 As New Timer With {.Interval = 1000}
    Private ReadOnly Data() As UShort
    Private ReadOnly Offset As Integer
    Private ReadOnly WriteAddr As Integer

    Public Sub New(ByVal Data() As UShort, ByVal Offset As Integer, ByVal Names As IEnumerable(Of String), Optional ByVal WriteAddr As Integer = 0)
        Me.Data = Data
        Me.Offset = Offset
        Me.WriteAddr = WriteAddr
        Grid.Dock = DockStyle.Fill
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.RowHeadersVisible = False
        Grid.Columns.Add("Item", "Item")
        Grid.Columns.Add("Value", "Value")
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(0).Width = 200
        Grid.Columns(1).ReadOnly = (WriteAddr = 0)
        For Each n As String In Names
            Grid.Rows.Add(n, Data(Offset + Grid.Rows.Count))
        Next
        Controls.Add(Grid)
        If WriteAddr <> 0 Then
            Btn_Write.Text = Info(ParaSet_3020.info_Text.写入)
            Btn_Write.Dock = DockStyle.Bottom
            Controls.Add(Btn_Write)
        End If
        ClientSize = New Size(320, 480)
    End Sub

    ''' <summary>The first Count names of an enum of word offsets.</summary>
    Public Shared Function EnumNames(ByVal T As Type, ByVal First As Integer, ByVal Count As Integer) As IEnumerable(Of String)
        Return Enumerable.Range(First, Count).Select(Function(i) [Enum].GetName(T, i))
    End Function

    Private Sub Frm_DataList_3020_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Common.ComCmd.ReadMonitorData = True
        Timer1.Start()
    End Sub

    Private Sub Frm_DataList_3020_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        Common.ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>Rows being edited or edited and not yet written keep what the user typed.</summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        For Each r As DataGridViewRow In Grid.Rows
            If r.Tag Is Nothing AndAlso Not (Grid.IsCurrentCellInEditMode AndAlso Grid.CurrentCell.RowIndex = r.Index) Then
                r.Cells(1).Value = Data(Offset + r.Index)
            End If
        Next
    End Sub

    Private Sub Grid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        Grid.Rows(e.RowIndex).Tag = True
    End Sub

    ''' <summary>A value that is not a number from 0 to 65535 is not written.</summary>
    Private Sub Btn_Write_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Write.Click
        Dim v As Integer
        ReDim JZDataBuf(Grid.Rows.Count - 1)
        For Each r As DataGridViewRow In Grid.Rows
            If r.Tag IsNot Nothing AndAlso Integer.TryParse(CStr(r.Cells(1).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                JZDataBuf(r.Index) = v
            Else
                JZDataBuf(r.Index) = &HFFFF&
            End If
            r.Tag = Nothing
        Next
        Common.ComCmd.WriteJZData = WriteAddr
    End Sub
End Class

''' <summary>Electricity display: the monitor words from mains UA to the power factor.</summary>
Public Class Frm_Electric_3020
    Inherits Frm_DataList_3020

    Public Sub New()
        MyBase.New(RealTimeData, 0, EnumNames(GetType(Monitor), 0, Monitor.功率因数 + 1))
    End Sub
End Class

''' <summary>Accumulation: run hours, minutes and seconds, start count and energy, written back as edited.</summary>
Public Class Frm_TimeAdjust_4000N
    Inherits Frm_DataList_3020

    Public Sub New()
        MyBase.New(RealTimeData, Monitor.油机运行累计小时高位, EnumNames(GetType(Monitor), Monitor.油机运行累计小时高位, 8), Addr_Monitor + Monitor.油机运行累计小时高位)
    End Sub
End Class

''' <summary>Calibration: the 32 factors from 9000 on, read while the screen is open.</summary>
Public Class Frm_Calibrate_VoltCurrent_3020
    Inherits Frm_DataList_3020

    Public Sub New()
        MyBase.New(JZSJData, 0, EnumNames(GetType(Adjust), 0, Adjust.总数), Addr_Adjust_9000)
    End Sub

    Private Sub Frm_Calibrate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Common.ComCmd.ReadJZData = True
    End Sub

    Private Sub Frm_Calibrate_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Common.ComCmd.ReadJZData = False
    End Sub
End Class
