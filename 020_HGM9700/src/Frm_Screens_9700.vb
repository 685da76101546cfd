' The screens the HGM9700 tree opens that the source does not hold: each setting page shows the
' registers of the configuration block(s) it belongs to, through the shared register-list form; each
' monitoring page shows the live words the polling cycle reads while it is open.

''' <summary>The shared register-list form, reloading after a read as ReadValueFlag tells.</summary>
Public Class Frm_RegList_9700
    Inherits NorleNix.Frm_RegList
    ''' <summary>
    ''' ParamArray lets a page pass one configuration block or several; every page in this file
    ''' passes exactly one, and the array goes to the base form unchanged.
    ''' </summary>
    Public Sub New(ByVal ParamArray RegBlocks() As Object)
        MyBase.New(RegBlocks)
    End Sub
    ''' <summary>
    ''' Gives the shared base form this family's ReadValueFlag; the module value is read again on
    ''' each call, so the answer follows the flag as the polling code changes it.
    ''' </summary>
    Protected Overrides Function ReadFlag() As Boolean
        Return ReadValueFlag
    End Function
End Class

''' <summary>The shared live list; on opening it also has this family's cycle reload the blocks (ReadModdataCount 7).</summary>
Public Class Frm_LiveList_9700
    Inherits NorleNix.Frm_LiveList

    ''' <summary>
    ''' Source is a function, not an array, so each call returns whatever array the module field
    ''' holds at that moment, even after the field has been assigned a new array. Request is
    ''' optional; pages that need no extra read leave it Nothing.
    ''' </summary>
    Public Sub New(ByVal Source As Func(Of UShort()), ByVal BaseAddr As Integer, Optional ByVal Request As Action(Of Boolean) = Nothing)
        MyBase.New(Source, BaseAddr, Request)
    End Sub

    Private Sub Frm_LiveList_9700_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Every page derived from this class inherits this handler, so each time any live page
        ' loads, ReadModdataCount is set to 7 again, replacing whatever an earlier page left
        ' there.
        ReadModdataCount = 7
    End Sub
End Class

Public Class Frm_Module : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Module)
    End Sub
End Class
Public Class Frm_Mains : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class
''' <summary>
''' Frm_Mains_V, Frm_Mains_F, Frm_Mains_Current and Frm_MainsSync pass the same block as Frm_Mains,
''' so here they show the same register list and differ only in their type.
''' </summary>
Public Class Frm_Mains_V : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class
Public Class Frm_Mains_F : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class
Public Class Frm_Mains_Current : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class
Public Class Frm_MainsSync : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Mains)
    End Sub
End Class
Public Class Frm_Timer : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Timer)
    End Sub
End Class
Public Class Frm_Engine : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Engine)
    End Sub
End Class
''' <summary>
''' Frm_Engine_Volt, Frm_Engine_Speed and Frm_ECUPara pass the same engine block as Frm_Engine, and
''' Frm_Gens_V and Frm_Gens_F repeat Frm_Gens in the same way.
''' </summary>
Public Class Frm_Engine_Volt : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Engine)
    End Sub
End Class
Public Class Frm_Engine_Speed : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Engine)
    End Sub
End Class
''' <summary>The ECU values the controller displays, part of the engine settings.</summary>
Public Class Frm_ECUPara : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Engine)
    End Sub
End Class
Public Class Frm_Gens : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Gen)
    End Sub
End Class
Public Class Frm_Gens_V : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Gen)
    End Sub
End Class
Public Class Frm_Gens_F : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Gen)
    End Sub
End Class
Public Class Frm_Loads_A : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Load)
    End Sub
End Class
Public Class Frm_Loads_kW : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Load)
    End Sub
End Class
Public Class Frm_Switch : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Switch)
    End Sub
End Class
Public Class Frm_TemperatureSensor : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
''' <summary>
''' The temperature, pressure, level and two programmable sensor pages all pass BigConfig_Sensor, so
''' each of these five lists the whole sensor block.
''' </summary>
Public Class Frm_PressureSensor : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_LevelSensor : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Programmable1 : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Programmable2 : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sensor)
    End Sub
End Class
Public Class Frm_Input : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Input)
    End Sub
End Class
Public Class Frm_MoreInput : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Input)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Output)
    End Sub
End Class
''' <summary>Custom period outputs 1 to 6; Label16 shows which one.</summary>
Public Class Frm_Out_Delay_User : Inherits Frm_RegList_9700
    Friend Label16 As New Label With {.Dock = DockStyle.Top}
    Public Sub New()
        MyBase.New(BigConfig_Output)
        ' Label16 is added only after the base constructor has run, so it joins the controls the
        ' base form has already placed; callers reach it as Friend to set its text.
        Controls.Add(Label16)
    End Sub
End Class
''' <summary>Custom combined outputs, the pair baseIndex (1 to 3) of them.</summary>
Public Class Frm_Out_Relay_Com : Inherits Frm_RegList_9700
    Public baseIndex As Integer
    Public Sub New()
        MyBase.New(BigConfig_Output)
    End Sub
End Class
Public Class Frm_Start : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Start)
    End Sub
End Class
Public Class Frm_Stop : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Start)
    End Sub
End Class
Public Class Frm_Maintenance : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Maintenance)
    End Sub
End Class
''' <summary>The alternative configurations: indexInt 0 to 2 shows Content1 to Content3.</summary>
Public Class Frm_Config : Inherits Frm_RegList_9700
    Private _indexInt As Integer
    Public Sub New()
        MyBase.New(BigConfig_Content1)
    End Sub
    Public Property indexInt() As Integer
        Get
            Return _indexInt
        End Get
        Set(ByVal value As Integer)
            ' StoreValues runs first, while Blocks still names the old content, so edits on the
            ' page go into the configuration being left, not into the one being opened.
            StoreValues()
            _indexInt = value
            ' With value 1 the page switches to BigConfig_Content2. Any value outside 0 to 2
            ' throws at Contents(value), after StoreValues has run and _indexInt has already taken
            ' the new value, while Blocks still holds the old block.
            Dim Contents() As BigConfig = {BigConfig_Content1, BigConfig_Content2, BigConfig_Content3}
            Blocks = New Object() {Contents(value)}
            ' LoadValues runs after Blocks is replaced, so the page then shows the values of the
            ' newly chosen configuration.
            LoadValues()
        End Set
    End Property
End Class
Public Class Frm_1AutoSync : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
''' <summary>
''' This page and the nine that follow it pass BigConfig_Sync, just as Frm_1AutoSync does, so all
''' eleven sync pages list the same block.
''' </summary>
Public Class Frm_2SyncCheck : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_3MultiSet : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_4LoadShedding : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_5DummyLoad : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_6HeavyLoad : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_1MSC : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_2SyncControl : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_3LoadControl : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_4LoadLevels : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_5GOVAVR : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_Sync)
    End Sub
End Class
Public Class Frm_EXPInput9_16 : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_EXPInput)
    End Sub
End Class
Public Class Frm_EXPOutput : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_EXPOutput)
    End Sub
End Class
Public Class Frm_AIN8_Basic : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN8)
    End Sub
End Class
Public Class Frm_AIN24_1_Basic : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN24_1)
    End Sub
End Class
Public Class Frm_AIN24_2_Basic : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN24_2)
    End Sub
End Class
''' <summary>A flexible sensor of an expansion module: the block of the module SensorType names.</summary>
Public Class Frm_EXPSensor : Inherits Frm_RegList_9700
    Public Sub New()
        ' SensorType is read once, when the page is built: EXPAIN8 picks that block, EXPAIN24_2
        ' picks its block, and every other value, EXPAIN24_1 included, falls to
        ' BigConfig_EXPAIN24_1. A later change of SensorType does not affect a page that is
        ' already open.
        MyBase.New(If(SensorType = _SensorType.EXPAIN8, BigConfig_EXPAIN8, If(SensorType = _SensorType.EXPAIN24_2, BigConfig_EXPAIN24_2, BigConfig_EXPAIN24_1)))
    End Sub
End Class
Public Class Frm_DefXY1 : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_DefineXY)
    End Sub
End Class
Public Class Frm_CustomBus : Inherits Frm_RegList_9700
    Public Sub New()
        MyBase.New(BigConfig_DefineBus)
    End Sub
End Class
' Analysis pages: no configuration block of their own.
Public Class Frm_ReadLog : Inherits Frm_RegList_9700
End Class
''' <summary>
''' Like Frm_ReadLog, this page declares no constructor and names no configuration block.
''' </summary>
Public Class Frm_DataAnalysis : Inherits Frm_RegList_9700
End Class

''' <summary>The alarm words (0 to 154).</summary>
Public Class Frm_GenStatus : Inherits Frm_LiveList_9700
    Public Sub New()
        ' Frm_GenStatus and Frm_Control both take RealTimeByteData with base 0 and no request, so
        ' they show only what the cycle reads anyway.
        MyBase.New(Function() RealTimeByteData, 0)
    End Sub
End Class
''' <summary>The alarm words, while remote commands go out through ComCmd.RemoteControl.</summary>
Public Class Frm_Control : Inherits Frm_LiveList_9700
    Public Sub New()
        MyBase.New(Function() RealTimeByteData, 0)
    End Sub
End Class
''' <summary>The live data (RealTimeData from Addr_Monitor).</summary>
Public Class Frm_Monitor1 : Inherits Frm_LiveList_9700
    Public Sub New()
        ' Frm_Monitor1, Frm_Monitor2 and Frm_TimeAdjust share this source and address, so they
        ' list the same words.
        MyBase.New(Function() RealTimeData, Addr_Monitor)
    End Sub
End Class
Public Class Frm_Monitor2 : Inherits Frm_LiveList_9700
    Public Sub New()
        MyBase.New(Function() RealTimeData, Addr_Monitor)
    End Sub
End Class
Public Class Frm_TimeAdjust : Inherits Frm_LiveList_9700
    Public Sub New()
        MyBase.New(Function() RealTimeData, Addr_Monitor)
    End Sub
End Class
''' <summary>The live data, with the DIN16/DOUT16 settings reloaded while open.</summary>
Public Class Frm_EXPMonitor : Inherits Frm_LiveList_9700
    Public Sub New()
        ' The base form decides when to call the request and with which Boolean; this lambda only
        ' copies that value into ComCmd_Loc.ReadExpConfig, and the AIN24 and multi-set pages do
        ' the same with their own flags.
        MyBase.New(Function() RealTimeData, Addr_Monitor, Sub(v) ComCmd_Loc.ReadExpConfig = v)
    End Sub
End Class
''' <summary>The live data, with the AIN24 settings reloaded while open.</summary>
Public Class Frm_AIN24_Monitor : Inherits Frm_LiveList_9700
    Public Sub New()
        MyBase.New(Function() RealTimeData, Addr_Monitor, Sub(v) ComCmd_Loc.ReadAIN24Config = v)
    End Sub
End Class
''' <summary>The gensets of the multi-set bus (MultiGenSetData from register 9400).</summary>
Public Class Frm_MutiGenSet : Inherits Frm_LiveList_9700
    Public Sub New()
        ' Here BaseAddr is 9400, where the other live pages pass Addr_Monitor or 0.
        MyBase.New(Function() MultiGenSetData, 9400, Sub(v) ComCmd_Loc.ReadMultiGenSet = v)
    End Sub
End Class

''' <summary>
''' The PLC program the last configuration read brought (ListBox2 one row a logic line, 16 bytes in
''' hex).
''' </summary>
Public Class Frm_PLC
    Inherits Form
    ''' <summary>
    ''' A monospaced font keeps the hex columns lined up, because BitConverter.ToString turns 16
    ''' bytes into a fixed 47 characters: 32 hex digits and 15 dashes.
    ''' </summary>
    Friend ListBox2 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

    Public Sub New()
        Controls.Add(ListBox2)
    End Sub

    ''' <summary>
    ''' The getter always returns False and the setter does nothing, so no caller can switch this
    ''' form to auto-size.
    ''' </summary>
    Public Overrides Property AutoSize As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Runs on Load and on every EnabledChanged, whether the form is being enabled or disabled.
    ''' Clearing first means each run rebuilds the list instead of adding duplicate rows.
    ''' </summary>
    Private Sub Frm_PLC_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load, Me.EnabledChanged
        ListBox2.Items.Clear()
        ' If PLC_Count is 0 or less, the loop does not run and the list stays empty. Rows are
        ' numbered from 1 with three digits, so index 0 shows as "001: ".
        For i As Integer = 0 To PLC_Count - 1
            ' A fresh 16-byte array is filled for each row because PLC_Logic_Data is
            ' two-dimensional, while BitConverter.ToString takes a one-dimensional array; columns
            ' 0 to 15 of row i are copied.
            Dim b(15) As Byte
            For j As Integer = 0 To 15
                b(j) = PLC_Logic_Data(i, j)
            Next
            ListBox2.Items.Add(Format(i + 1, "000") & ": " & BitConverter.ToString(b))
        Next
    End Sub
End Class

''' <summary>
''' The event log with snapshots (ComCmd.ReadMoreEventLog_Big): one row an event. Clear empties
''' it in the controller; a double click reads the 60 snapshots around that event and shows them in
''' Frm_Data.
''' </summary>
Public Class Frm_Event
    Inherits Form
    ''' <summary>
    ''' The grid is read-only and offers no new row, so it only ever shows what ShowEvents puts in
    ''' from EventRecord.
    ''' </summary>
    Private WithEvents Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private WithEvents BtnRead As New Button With {.Text = "Read", .Dock = DockStyle.Left}
    Private WithEvents BtnClear As New Button With {.Text = "Clear", .Dock = DockStyle.Left}
    Private Bar As New Panel With {.Dock = DockStyle.Top, .Height = 28}

    Public Sub New()
        For Each c As String In {"No.", "Type", "Item", "Date", "Time"}
            Grid.Columns.Add(c, c)
        Next
        Bar.Controls.AddRange(New Control() {BtnClear, BtnRead})
        ' The Fill grid is added before the Top bar, which puts the grid at the front of the
        ' z-order, so the bar is docked first and the grid takes the remaining space. The same
        ' rule places BtnRead left of BtnClear.
        Controls.Add(Grid)
        Controls.Add(Bar)
        ' The handlers attach this instance to shared events and are removed in FormClosed.
        ' Without that removal, a closed form would stay referenced and would still redraw its
        ' grid on each read.
        AddHandler Common_9700.ReadMoreOverEvent_Big, AddressOf ShowEvents
        AddHandler Common_9700.Clear_MoreEvent, AddressOf Cleared
        AddHandler WorkMain_9700.ReadMoreOverEvent_Small, AddressOf ShowData
    End Sub

    Public Overrides Property AutoSize As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Shows whatever EventRecord holds from an earlier read; opening the form does not start a
        ' read by itself.
        ShowEvents()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_9700.ReadMoreOverEvent_Big, AddressOf ShowEvents
        RemoveHandler Common_9700.Clear_MoreEvent, AddressOf Cleared
        RemoveHandler WorkMain_9700.ReadMoreOverEvent_Small, AddressOf ShowData
    End Sub

    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click
        NorleNix.Common.ProgressBar.Visible = True
        ' Clicking only raises the progress bar and sets the flag that starts the read; the rows
        ' arrive later through ReadMoreOverEvent_Big and ShowEvents, and nothing here hides the
        ' bar.
        NorleNix.Common.ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClear.Click
        ' The local list is not emptied here; that happens in Cleared, when Clear_MoreEvent fires.
        NorleNix.Common.ComCmd.ClrMoreEventLog = True
    End Sub

    ''' <summary>Lists EventRecord as the last read left it.</summary>
    Public Sub ShowEvents()
        ' With EventRecord Nothing, the grid is left empty. The first column counts from 1, so
        ' EventRecord(0) appears as row 1.
        Grid.Rows.Clear()
        If EventRecord Is Nothing Then Return
        For i As Integer = 0 To EventRecord.Length - 1
            With EventRecord(i)
                Grid.Rows.Add(i + 1, .EventType, .EventItem, .EventDate, .EventTime)
            End With
        Next
    End Sub

    Private Sub Cleared()
        ' ReDim with upper bound -1 leaves a zero-length array rather than Nothing, so ShowEvents
        ' adds no rows and any later double click fails the Length test.
        ReDim EventRecord(-1)
        ShowEvents()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        ' RowIndex is -1 on the header, and the grid can still hold rows from before EventRecord
        ' was replaced, so both bounds are checked.
        If e.RowIndex < 0 OrElse EventRecord Is Nothing OrElse e.RowIndex >= EventRecord.Length Then Return
        selectID = e.RowIndex
        ' selectID and the snapshot address are set before the flag is raised, so that the read,
        ' once started, finds them already in place.
        MoreEventRecord_SmallAddr = EventRecord(selectID).MoreEvent_SmallAddr
        NorleNix.Common.ProgressBar.Visible = True
        NorleNix.Common.ComCmd.ReadMoreEventLog_Small = True
    End Sub

    ''' <summary>Shows the snapshots just read; Frm_Data takes them from its Tag.</summary>
    Private Sub ShowData()
        Dim frm As New Frm_Data
        frm.Tag = MoreEventRecord
        ' ShowDialog does not dispose the form when it closes, which is why Dispose follows; each
        ' completed snapshot read opens one new modal Frm_Data.
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class

''' <summary>
''' The curves of a snapshot table: Tag holds Points(row, sample), one curve a row, each drawn
''' scaled to its own range across the form.
''' </summary>
Public Class Frm_DataCurve
    Inherits Form

    Public Sub New()
        ClientSize = New Size(800, 500)
        ' Double buffering draws the whole frame off screen first, so repaints do not flicker.
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim Points(,) As Double = TryCast(Tag, Double(,))
        ' TryCast gives Nothing when Tag is not a Double(,). Fewer than two samples returns early,
        ' because the x step below divides by n - 1.
        If Points Is Nothing OrElse Points.GetLength(1) < 2 Then Return
        Dim n As Integer = Points.GetLength(1)
        For r As Integer = 0 To Points.GetLength(0) - 1
            ' lo and hi are found again for each row, so every curve fills the height on its own
            ' scale, regardless of the other rows.
            Dim lo As Double = Double.MaxValue, hi As Double = Double.MinValue
            For k As Integer = 0 To n - 1
                lo = Math.Min(lo, Points(r, k))
                hi = Math.Max(hi, Points(r, k))
            Next
            ' A flat row has hi = lo. Span 1 then makes (value - lo) / span equal 0, which draws
            ' the line along the bottom edge instead of dividing by zero.
            Dim span As Double = If(hi > lo, hi - lo, 1)
            Dim line(n - 1) As PointF
            For k As Integer = 0 To n - 1
                ' x runs from 0 to Width - 1; with 5 samples and width 801, x is 0, 200, 400, 600,
                ' 800. y is inverted, so with lo 10, hi 20, value 15 and height 501, y = 500 * 0.5
                ' = 250, while the highest value sits at the top.
                line(k) = New PointF(CSng(k * (ClientSize.Width - 1) / (n - 1)), CSng((ClientSize.Height - 1) * (1 - (Points(r, k) - lo) / span)))
            Next
            ' Mod 200 keeps each colour part below 200 so no curve comes out near white; row 1
            ' gives (67, 131, 29) and row 3 gives (1, 193, 87).
            Using pen As New Pen(Color.FromArgb((r * 67) Mod 200, (r * 131) Mod 200, (r * 29) Mod 200))
                e.Graphics.DrawLines(pen, line)
            End Using
        Next
    End Sub
End Class
