''' <summary>
''' A monitoring page in its plainest form: the words of one live array (address and value, read
''' only), refreshed every second. While it is open it asks the polling cycle for the data
''' (Request True on load, False on close; by default ComCmd.ReadMonitorData).
''' </summary>
Public Class Frm_LiveList
    Inherits Form
    Private ReadOnly Source As Func(Of UShort())
    Private ReadOnly BaseAddr As Integer
    Private ReadOnly Request As Action(Of Boolean)
    Protected Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Protected WithEvents Timer1 As New Timer With {.Interval = 1000}

    Public Sub New(ByVal Source As Func(Of UShort()), ByVal BaseAddr As Integer, Optional ByVal Request As Action(Of Boolean) = Nothing)
        Me.Source = Source
        Me.BaseAddr = BaseAddr
        Me.Request = If(Request, Sub(v) Common.ComCmd.ReadMonitorData = v)
        Grid.Columns.Add("Address", "Address")
        Grid.Columns.Add("Value", "Value")
        Controls.Add(Grid)
        Text = Me.GetType().Name
    End Sub

    ''' <summary>Always False, as in Frm_RegList: a maximised MDI child that sizes itself hangs Mono's layout.</summary>
    Public Overrides Property AutoSize As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Sub ShowValues()
        Dim Data() As UShort = Source()
        If Data Is Nothing Then Return
        If Grid.Rows.Count <> Data.Length Then
            Grid.Rows.Clear()
            For i As Integer = 0 To Data.Length - 1
                Grid.Rows.Add(BaseAddr + i, Data(i))
            Next
        Else
            For i As Integer = 0 To Data.Length - 1
                Grid.Rows(i).Cells(1).Value = Data(i)
            Next
        End If
    End Sub

    Private Sub Frm_LiveList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Request(True)
        ShowValues()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_LiveList_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        Request(False)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ShowValues()
    End Sub
End Class
