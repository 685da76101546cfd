''' <summary>
''' The plainest form of a screen that a part's tree opens and that no part holds: the registers of
''' the part's register blocks (each with a ConfigList of entries with Address and IndataValue),
''' one row a register, the value editable. Like the parts' own screens it reloads from the blocks
''' when the controller toggles Enabled after a read (ReadFlag True) and stores into them otherwise,
''' and it stores them when it closes. A part's screen inherits it and names its blocks.
''' </summary>
Public Class Frm_RegList
    Inherits Form

    Protected Blocks() As Object
    Protected WithEvents Grid As New DataGridView

    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        Blocks = RegBlocks
        Grid.Dock = DockStyle.Fill
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.RowHeadersVisible = False
        Grid.Columns.Add("Address", "Address")
        Grid.Columns.Add("Value", "Value")
        Grid.Columns(0).ReadOnly = True
        Controls.Add(Grid)
        Text = Me.GetType().Name
        LoadValues()
    End Sub

    ''' <summary>
    ''' Always False: the grid fills the screen, and a maximised MDI child that sizes itself to
    ''' its content collapses and re-lays itself out without end under Mono.
    ''' </summary>
    Public Overrides Property AutoSize As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>The part's flag that says the last transfer was a read; a part overrides it.</summary>
    Protected Overridable Function ReadFlag() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Shows the blocks' registers. The rows there are refreshed in place (the live lists call
    ''' this every second), so the scroll position, the selected row and a cell being edited stay.
    ''' </summary>
    Public Sub LoadValues()
        If IsDisposed Then Return
        Dim i As Integer = 0
        For Each b In Blocks
            For Each c In b.ConfigList
                If i = Grid.Rows.Count Then
                    Grid.Rows.Add(c.Address, c.IndataValue)
                Else
                    Grid.Rows(i).Cells(0).Value = c.Address
                    If Not (Grid.IsCurrentCellInEditMode AndAlso Grid.CurrentCell.RowIndex = i) Then Grid.Rows(i).Cells(1).Value = c.IndataValue
                End If
                i += 1
            Next
        Next
        While Grid.Rows.Count > i
            Grid.Rows.RemoveAt(i)
        End While
    End Sub

    ''' <summary>A value that is not a number from 0 to 65535 leaves its register as it was.</summary>
    Public Sub StoreValues()
        If IsDisposed Then Return
        ' A cell still being edited when the write or save starts counts too.
        Grid.EndEdit()
        Dim i As Integer = 0
        Dim v As Integer
        For Each b In Blocks
            For Each c In b.ConfigList
                If Integer.TryParse(CStr(Grid.Rows(i).Cells(1).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                    c.IndataValue = v
                End If
                i += 1
            Next
        Next
    End Sub

    Private Sub Frm_RegList_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If ReadFlag() Then
            LoadValues()
        Else
            StoreValues()
        End If
    End Sub

    Private Sub Frm_RegList_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        StoreValues()
    End Sub
End Class
