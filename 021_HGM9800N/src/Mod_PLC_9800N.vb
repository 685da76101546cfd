''' <summary>
''' The PLC program held for the controller: logic rows of 16 bytes and the timer, counter and
''' function tables (20 functions of 30 bytes, the name of function k in Config_string). SaveFile
''' and LoadFile store them in the .hgm file under PLC.
''' </summary>
Module Mod_PLC_9800N
    ''' <summary>Only the first PLC_Count rows are used.</summary>
    Public PLC_Logic_Data(799, 15) As Byte
    Public PLC_Count As Integer
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte

    ''' <summary>The alarms a PLC condition can raise, one list an alarm type.</summary>
    Public PLCAlarmStr(4) As List(Of String)

    ''' <summary>
    ''' Flattens the first Nums rows of Source row by row (all rows when Nums is -1): with rows of
    ''' 16, row 2 column 3 lands at index 35.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        Dim Rows As Integer = IIf(Nums = -1, Source.GetLength(0), Nums)
        Dim Cols As Integer = Source.GetLength(1)
        Dim Result(Rows * Cols - 1) As Byte
        For i As Integer = 0 To Rows - 1
            For j As Integer = 0 To Cols - 1
                Result(i * Cols + j) = Source(i, j)
            Next
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Rebuilds the alarm lists in the current language from the status screen's alarm tables:
    ''' shutdown, trip and stop, trip, warning and indication, the bit number first ("012 text"),
    ''' bits without a text left out.
    ''' </summary>
    Public Sub InitPLCAlarmStr()
        Dim Tables()() As String = {GetStrList(ShutDown_C, ShutDown_TW, ShutDown_E), GetStrList(Trip_C, Trip_TW, Trip_E),
                                    GetStrList(Brake_C, Brake_TW, Brake_E), GetStrList(Alarm0_C, Alarm0_TW, Alarm0_E), GetStrList(Reminder_C, Reminder_TW, Reminder_E)}
        For t As Integer = 0 To Tables.Length - 1
            PLCAlarmStr(t) = New List(Of String)
            For i As Integer = 0 To Tables(t).Length - 1
                If Tables(t)(i).Trim() <> "" Then PLCAlarmStr(t).Add(Format(i, "000") & " " & Tables(t)(i))
            Next
        Next
    End Sub

    Private Function GetStrList(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String()
        If Language = _Language.简体中文 Then Return Str_C
        If Language = _Language.繁体中文 Then Return Str_TW
        Return Str_E
    End Function
End Module

''' <summary>
''' The PLC logic held for the controller, one row a logic line (16 bytes in hex), as the last file
''' or read brought it. The tree shows the one default instance.
''' </summary>
Public Class Frm_PLC
    Inherits Form
    Friend ListBox1 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

    Public Sub New()
        Controls.Add(ListBox1)
    End Sub

    Private Sub Frm_PLC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ListBox1.Items.Clear()
        For i As Integer = 0 To PLC_Count - 1
            Dim b(15) As String
            For j As Integer = 0 To 15
                b(j) = Hex(PLC_Logic_Data(i, j)).PadLeft(2, "0"c)
            Next
            ListBox1.Items.Add(Format(i + 1, "000") & ": " & String.Join(" ", b))
        Next
    End Sub
End Class
