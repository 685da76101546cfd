' The screens the HGM9500N tree opens that the source does not hold: the configuration pages show
' the registers of their block(s) through the shared register-list form; the monitor, PLC, event
' and printer pages are the plainest forms of what their callers use.

''' <summary>The shared register-list form, reloading after a read as ReadValueFlag tells.</summary>
Public Class Frm_RegList_9500N
    Inherits NorleNix.Frm_RegList
    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        MyBase.New(RegBlocks)
    End Sub
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

Public Class Frm_Module : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Module)
    End Sub
End Class
Public Class Frm_Mains : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class
Public Class Frm_Timer : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Timer)
    End Sub
End Class
Public Class Frm_Engine : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Engine)
    End Sub
End Class
Public Class Frm_Gens : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Gen)
    End Sub
End Class
Public Class Frm_Load : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Load)
    End Sub
End Class
Public Class Frm_Switch : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Switch)
    End Sub
End Class
Public Class Frm_Start : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Start)
    End Sub
End Class
Public Class Frm_Sensor : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Input : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Input)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Output)
    End Sub
End Class
Public Class Frm_Config : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Content1, BigConfig_Content2, BigConfig_Content3)
    End Sub
End Class
Public Class Frm_Sync : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_EXPInput : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_EXPInput)
    End Sub
End Class
Public Class Frm_EXPOutput : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_EXPOutput)
    End Sub
End Class
Public Class Frm_AIN8 : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN8)
    End Sub
End Class
Public Class Frm_AIN23 : Inherits Frm_RegList_9500N
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
End Class
Public Class Frm_AIN24 : Inherits Frm_RegList_9500N
    Public Sub New(ByVal Block As BigConfig)
        MyBase.New(Block)
    End Sub
End Class
Public Class Frm_MIO14 : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_MIO14_1, BigConfig_MIO14_2)
    End Sub
End Class
Public Class Frm_DefineXY : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_DefXY)
    End Sub
End Class
Public Class Frm_4700 : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_4700)
    End Sub
End Class
Public Class Frm_Charger8600 : Inherits Frm_RegList_9500N
    Public Sub New()
        MyBase.New(BigConfig_8600)
    End Sub
End Class

''' <summary>Live words of one monitor area in the shared live list, refreshed twice a second.</summary>
Public Class Frm_WordList
    Inherits NorleNix.Frm_LiveList

    Public Sub New(ByVal Words As Func(Of UShort()), ByVal Start As Integer)
        MyBase.New(Words, Start)
        Timer1.Interval = 500
    End Sub
End Class

''' <summary>The live data (RealTimeData from Addr_Monitor).</summary>
Public Class Frm_Monitor1 : Inherits Frm_WordList
    Public Sub New()
        MyBase.New(Function() RealTimeData, Addr_Monitor)
        Name = "Frm_Monitor1"
    End Sub
End Class

''' <summary>The ECU data (TealTimeData_ECU from Addr_ECU, read from software version 59).</summary>
Public Class Frm_Monitor_ECU : Inherits Frm_WordList
    Public Sub New()
        MyBase.New(Function() TealTimeData_ECU, Addr_ECU)
        Name = "Frm_Monitor_ECU"
    End Sub
End Class

''' <summary>
''' The PLC logic the controller holds, as the last configuration read brought it (ListBox2 one
''' row a logic line, 16 bytes in hex), and the count of lines.
''' </summary>
Public Class Frm_PLC
    Inherits Form
    Friend ListBox2 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

    Public Sub New()
        Controls.Add(ListBox2)
    End Sub

    Private Sub Frm_PLC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ShowRows()
    End Sub

    Public Sub ShowRows()
        ListBox2.Items.Clear()
        For i As Integer = 0 To PLC_Count - 1
            Dim b(15) As String
            For j As Integer = 0 To 15
                b(j) = Hex(PLC_Logic_Data(i, j)).PadLeft(2, "0"c)
            Next
            ListBox2.Items.Add(Format(i + 1, "000") & ": " & String.Join(" ", b))
        Next
    End Sub
End Class

''' <summary>The kinds of node in a PLC logic row.</summary>
Public Enum Enum_NodeType As Byte
    Leaf = 0
End Enum

''' <summary>One condition of a PLC logic row, as RestoreNode decodes it from a stored row.</summary>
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
''' The history the controller keeps: Read asks the cycle for it (ComCmd.ReadEventLog), and the
''' list shows EventRecord when ReadEventlog has filled it.
''' </summary>
Public Class Frm_Event
    Inherits Form
    Friend List As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
    Private WithEvents BtnRead As New Button With {.Dock = DockStyle.Top}

    Public Sub New()
        BtnRead.Text = GetLanString(0, {"读取"}, {"讀取"}, {"Read"})
        For Each c In {"No.", "Type", "Item", "Date", "Time"}
            List.Columns.Add(c, If(c = "Item", 240, 100))
        Next
        Controls.Add(List)
        Controls.Add(BtnRead)
        AddHandler Common_9500N.ReadOverEvent, AddressOf ShowRecords
    End Sub

    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click
        ComCmd.ReadEventLog = True
    End Sub

    Public Sub ShowRecords()
        If IsDisposed Then Return
        List.Items.Clear()
        If EventRecord Is Nothing Then Return
        For i As Integer = 0 To EventRecord.Length - 1
            List.Items.Add(New ListViewItem({CStr(i + 1), EventRecord(i).EventType, EventRecord(i).EventItem, EventRecord(i).EventDate, EventRecord(i).EventTime}))
        Next
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_9500N.ReadOverEvent, AddressOf ShowRecords
    End Sub
End Class

''' <summary>
''' The label printer's settings (PrinterPara): the printer, the paper size in hundredths of an
''' inch and the number of copies.
''' </summary>
Public Class Frm_Printer
    Inherits Form
    Private Printer As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private PaperW As New NumericUpDown With {.Maximum = 10000}
    Private PaperH As New NumericUpDown With {.Maximum = 10000}
    Private Copies As New NumericUpDown With {.Minimum = 1, .Maximum = 100}
    Private WithEvents BtnOK As New Button With {.Text = "OK"}

    Public Sub New()
        Text = Info(ParaSet_9500N.info_Text.请选择打印机)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(300, 160)
        For Each p As String In Printing.PrinterSettings.InstalledPrinters
            Printer.Items.Add(p)
        Next
        Printer.SelectedItem = PrinterPara.打印机名称
        PaperW.Value = Math.Min(PrinterPara.纸张宽度, 10000)
        PaperH.Value = Math.Min(PrinterPara.纸张高度, 10000)
        Copies.Value = Math.Max(1, Math.Min(PrinterPara.打印张数, 100))
        Dim y As Integer = 10
        For Each c As Control In {Printer, PaperW, PaperH, Copies}
            c.SetBounds(10, y, 280, 21)
            y += 28
        Next
        BtnOK.SetBounds(215, y, 75, 24)
        Controls.AddRange({Printer, PaperW, PaperH, Copies, BtnOK})
        AcceptButton = BtnOK
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If Printer.SelectedItem IsNot Nothing Then PrinterPara.打印机名称 = Printer.SelectedItem
        PrinterPara.纸张宽度 = PaperW.Value
        PrinterPara.纸张高度 = PaperH.Value
        PrinterPara.打印张数 = Copies.Value
        DialogResult = DialogResult.OK
    End Sub
End Class
