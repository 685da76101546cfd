' Shows a status screen whose labels, picture boxes and list boxes are driven by Timer1 while the
' shared flag ComCmd.ReadMonitorData is on. Load groups twenty labels into an indexed array and
' runs Linguister. It then raises the monitoring flag and saves the current captions of the input,
' output, sensor and maintenance labels before starting the timer. InitDisplay writes those saved
' captions back to put the screen into its blank state, so it depends on Load having run first.
' Closing the form lowers the flag that Load raised.
Imports NorleNix.Resources
Imports NorleNix.My.Resources
Imports NorleNix.Common
Imports System.Threading

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    ''' <summary>
    ''' Captions of Label56, Label66 and Label55, in that order, as they stood at load; InitDisplay
    ''' writes them back to the same labels.
    ''' </summary>
    Dim InputStr() As String
    ''' <summary>
    ''' Captions of Label42, Label21 and Label22 saved at load and restored by InitDisplay in the
    ''' same order.
    ''' </summary>
    Dim OutputStr() As String
    ''' <summary>
    ''' LabelShutdown, LabelAlarm and Label指示 keep the load-time text of Label43, Label46 and
    ''' Label35 respectively.
    ''' </summary>
    Dim LabelShutdown As String
    Dim LabelAlarm As String
    Dim Label指示 As String
    ''' <summary>
    ''' Six sensor captions saved at load; index 3 comes from Label72, 4 from Label74 and 5 from
    ''' Label73, so the index order does not follow the label numbers.
    ''' </summary>
    Dim Sensor() As String
    ''' <summary>
    ''' Captions of Label65, Label64 and Label69 in that order, restored by InitDisplay.
    ''' </summary>
    Dim Maintance() As String
    ''' <summary>
    ''' Twenty labels addressed by position; the array is only built in Load, so before the form
    ''' loads it is Nothing.
    ''' </summary>
    Dim PQKTemp() As Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the ComCmd.ReadMonitorData = True set in Load; the flag is shared, so leaving it
        ' on would outlive this form.
        ComCmd.ReadMonitorData = False

    End Sub
    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The position in this list is the index, e.g. PQKTemp(0) is Label95, PQKTemp(2) is
        ' Label115 and PQKTemp(19) is Label131; reordering the list changes which label each index
        ' reaches.
        PQKTemp = New Windows.Forms.Label() {Label95, Label96, Label115, Label102, Label103, Label117, Label119, Label97, Label99, Label98, Label128, Label129, _
                                            Label135, Label133, Label134, Label137, Label139, Label130, Label132, Label131}
        ' Linguister runs before the captions are copied below, so whatever text it leaves on
        ' those labels is what InitDisplay later restores.
        Call Linguister()
        '现场数据采集更新
        ComCmd.ReadMonitorData = True
        ReadModdataCount = 6
        ' A snapshot taken once per load; InitDisplay copies these values back to the same labels,
        ' which is how the screen returns to its starting captions.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        Sensor(0) = Label27.Text
        Sensor(1) = Label28.Text
        Sensor(2) = Label29.Text
        Sensor(3) = Label72.Text
        Sensor(4) = Label74.Text
        Sensor(5) = Label73.Text
        Maintance(0) = Label65.Text
        Maintance(1) = Label64.Text
        Maintance(2) = Label69.Text
        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        Label指示 = Label35.Text

        ' Enabling the timer only schedules later ticks; the direct call right after runs the
        ' first tick's work at once instead of one interval later.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Resets the screen to its blank state: readouts show "- - -", captions come back from the
    ''' arrays saved in Load, the three switch images become 开关_断, the lights become Green_Ulight,
    ''' and the shutdown and alarm controls are hidden. It relies on Load having filled InputStr,
    ''' OutputStr, Sensor and Maintance.
    ''' </summary>
    Private Sub InitDisplay()
        Label9.Text = "- - -"
        Label10.Text = "- - -"
        Label11.Text = "- - -"
        Label101.Text = "- - -"
        SetInitEngineStrongInfo()
        
        Label32.Text = "- - -"
        Label33.Text = "- - -"
        Label34.Text = "- - -"

        'LabelModInputStr
        Label56.Text = InputStr(0)
        Label66.Text = InputStr(1)
        Label55.Text = InputStr(2)

        '图标
        PictureBox1.Image = My.Resources.开关_断
        PictureBox2.Image = My.Resources.开关_断
        PictureBox3.Image = My.Resources.开关_断

        'LabelModOutputStr
        Label42.Text = OutputStr(0)
        Label21.Text = OutputStr(1)
        Label22.Text = OutputStr(2)

        '图标
        PictureBox14.Image = My.Resources.Green_Ulight
        PictureBox15.Image = My.Resources.Green_Ulight
        PictureBox16.Image = My.Resources.Green_Ulight
        '图标
        PictureBox17.Image = My.Resources.Green_Ulight
        Label91.Text = "- - -"
        Label92.Text = "- - -"
        Label15.Text = "- - -"
        Label20.Text = "- - -"
        Label24.Text = "- - -"
        '传感器
        Label43.Visible = False
        ListBox1.Visible = False
        Label46.Visible = False
        ListBox4.Visible = False
        Label27.Text = Sensor(0)
        Label28.Text = Sensor(1)
        Label29.Text = Sensor(2)
        Label72.Text = Sensor(3)
        Label74.Text = Sensor(4)
        Label73.Text = Sensor(5)
        Label65.Text = Maintance(0)
        Label64.Text = Maintance(1)
        Label69.Text = Maintance(2)

        Label30.Visible = False

    End Sub
End Class
