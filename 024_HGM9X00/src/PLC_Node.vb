''' <summary>The kinds of node in a PLC logic row.</summary>
Public Enum Enum_NodeType As Byte
    Leaf = 0
End Enum

''' <summary>
''' One condition of a PLC logic row: a box with the condition's name on top and its test below,
''' and the values Frm_PLC_Condition edits and Mod_PLCReadWrite restores from a stored row. The
''' node last clicked is CurrentNode, which the Delete key removes.
''' </summary>
Public Class PLC_Condition_Node
    Inherits Panel

    Public Shared CurrentNode As PLC_Condition_Node

    Public LblTop As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 18}
    Public LblBottom As New Label With {.Dock = DockStyle.Bottom, .AutoSize = False, .Height = 18}

    Public NodeType As Enum_NodeType
    Public NodeConditionType As Byte
    Public NodePolarity As Byte
    Public Source As UInt16
    Public Counter As Byte
    Public Timer As Byte
    Public Instrument As Byte
    Public InstrumentOperator_ID As Byte
    Public Operator_Value1 As Int32
    Public Operator_Value2 As Int32
    Public VariableNum As Byte
    Public VariableOperator_ID As Byte
    Public VariableValue1 As Int32
    Public VariableValue2 As Int32
    Public StartTime As UInt16
    Public EndTime As UInt16
    Public Year As Byte
    Public Month As UInt32
    Public DayOfWeek As UInt32
    Public DayOfMonth As UInt32
    Public WeekInMonth As UInt32
    Public Buttons As UInt32

    Public Sub New()
        Size = New Size(120, 40)
        BorderStyle = BorderStyle.FixedSingle
        Controls.Add(LblTop)
        Controls.Add(LblBottom)
    End Sub

    Private Sub Node_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        CurrentNode = Me
    End Sub

    ''' <summary>Takes the node out of its row.</summary>
    Public Sub DeleteMyself()
        If Parent IsNot Nothing Then Parent.Controls.Remove(Me)
        Dispose()
    End Sub
End Class

''' <summary>
''' The output at the end of a PLC logic row. The output last clicked is CurrentOUT, which the
''' Delete key removes.
''' </summary>
Public Class PLC_OUT_Node
    Inherits Panel

    Public Shared CurrentOUT As PLC_OUT_Node

    Private Sub Node_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        CurrentOUT = Me
    End Sub

    Public Sub DeleteMyself()
        If Parent IsNot Nothing Then Parent.Controls.Remove(Me)
        Dispose()
    End Sub
End Class

''' <summary>
''' A drop-down check list whose Value is a bit mask: item i checked sets bit i. The text box shows
''' the checked items; clicking it opens the list, and HideCheckedListBox closes it.
''' </summary>
Public Class CboChkList
    Inherits System.Windows.Forms.UserControl

    Public TextBox1 As New TextBox With {.ReadOnly = True, .Dock = DockStyle.Top}
    Private WithEvents List As New CheckedListBox With {.CheckOnClick = True, .Visible = False}

    Public Sub New()
        Size = New Size(200, 21)
        Controls.Add(TextBox1)
        AddHandler TextBox1.Click, Sub() ShowList(Not List.Visible)
    End Sub

    Public Property Value As UInteger
        Get
            Dim v As UInteger = 0
            For i As Integer = 0 To List.Items.Count - 1
                If List.GetItemChecked(i) Then v = v Or (1UI << i)
            Next
            Return v
        End Get
        Set(ByVal v As UInteger)
            For i As Integer = 0 To List.Items.Count - 1
                List.SetItemChecked(i, ((v >> i) And 1UI) = 1UI)
            Next
            ShowText()
        End Set
    End Property

    Public Sub ClearItems()
        List.Items.Clear()
        TextBox1.Text = ""
    End Sub

    Public Sub AddRangeItem(ByVal Items() As String)
        List.Items.AddRange(Items)
    End Sub

    Public Sub HideCheckedListBox()
        ShowList(False)
    End Sub

    Private Sub ShowList(ByVal Show As Boolean)
        If Show And List.Parent Is Nothing And Parent IsNot Nothing Then
            Parent.Controls.Add(List)
        End If
        If List.Parent IsNot Nothing Then
            List.SetBounds(Left, Bottom, Width, 150)
            List.BringToFront()
        End If
        List.Visible = Show
    End Sub

    Private Sub List_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles List.ItemCheck
        BeginInvoke(New MethodInvoker(AddressOf ShowText))
    End Sub

    Private Sub ShowText()
        Dim s As New List(Of String)
        For Each o In List.CheckedItems
            s.Add(o.ToString())
        Next
        TextBox1.Text = String.Join(",", s)
    End Sub
End Class

''' <summary>
''' The PLC screen the tree's "PLC" node opens, in its plainest form: the PLC program the last
''' configuration read brought in, ListBox2 one row per logic line; a double-click edits a row's
''' condition, and the next configuration write sends the program (ComCmd.WritePLC).
''' </summary>
Public Class Frm_PLC
    Inherits Form

    Friend WithEvents ListBox2 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
    Private WithEvents BtnRead As New Button With {.Dock = DockStyle.Top, .Text = "PLC"}

    Public Sub New()
        Controls.Add(ListBox2)
        Controls.Add(BtnRead)
    End Sub

    ''' <summary>The read itself runs in the communication cycle (读取配置): a read from here would cut into its exchange.</summary>
    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click, MyBase.Load
        ShowRows()
    End Sub

    ''' <summary>
    ''' Opens the condition editor on the double-clicked row, restored by RestoreNode; on OK the
    ''' edited condition goes back into that row, which the next configuration write sends.
    ''' </summary>
    Private Sub ListBox2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox2.DoubleClick
        Dim i As Integer = ListBox2.SelectedIndex
        If i < 0 Then Exit Sub
        Dim Node As New PLC_Condition_Node
        RestoreNode(Node, i, PLC_Logic_Data)
        Using f As New Frm_PLC_Condition With {.EditNode = Node}
            If f.ShowDialog() <> DialogResult.OK Then Exit Sub
        End Using
        StoreNode(Node, i, PLC_Logic_Data)
        Define.ComCmd.WritePLC = True
        ShowRows()
        ListBox2.SelectedIndex = i
    End Sub

    ''' <summary>Lists the logic lines held in PLC_Logic_Data, 16 bytes each.</summary>
    Public Sub ShowRows()
        ListBox2.Items.Clear()
        For i As Integer = 0 To PLC_Count - 1
            Dim b(15) As Byte
            For j As Integer = 0 To 15
                b(j) = PLC_Logic_Data(i, j)
            Next
            ListBox2.Items.Add(Format(i + 1, "000") & ": " & BitConverter.ToString(b))
        Next
    End Sub
End Class
