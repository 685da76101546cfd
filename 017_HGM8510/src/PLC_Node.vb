''' <summary>The kinds of node in a PLC logic row.</summary>
Public Enum Enum_NodeType As Byte
    Leaf = 0
End Enum

''' <summary>
''' One condition of a PLC logic row: a box with the condition's name on top and its test below,
''' and the values Mod_PLCReadWrite restores from a stored row.
''' </summary>
Public Class PLC_Condition_Node
    Inherits Panel

    Public LblTop As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 18}
    Public LblBottom As New Label With {.Dock = DockStyle.Bottom, .AutoSize = False, .Height = 18}

    Public NodeType As Enum_NodeType
    Public NodeConditionType As Byte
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
    Public Parameter_Address As UInt16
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
End Class

''' <summary>
''' The PLC screen the tree's "PLC" node opens, in its plainest form: the PLC program read with the
''' configuration (ListBox2, one row per logic line) and a button that reads it again.
''' </summary>
Public Class Frm_PLC
    Inherits Form

    Friend ListBox2 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
    Private WithEvents BtnRead As New Button With {.Dock = DockStyle.Top, .Text = "PLC"}

    Public Sub New()
        Controls.Add(ListBox2)
        Controls.Add(BtnRead)
        ShowRows()
    End Sub

    ''' <summary>Shows the rows the last configuration read brought in, on opening and on the button. The read itself runs in the
    ''' communication cycle (读取配置): a read from here would cut into the cycle's own exchange.</summary>
    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click, Me.Load
        ShowRows()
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
