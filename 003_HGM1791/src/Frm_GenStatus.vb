' Defines a Windows Forms window that arranges status labels, picture boxes, list boxes and
' buttons in group boxes and panels, together with a timer, a tooltip and a print document. All of
' these are held in Friend WithEvents fields, which stay Nothing until the constructor's call to
' InitializeComponent assigns them. Alongside the controls sit private working state: two
' fixed-size string arrays, five string lists, five label strings, a counter, a first-pass flag
' and a bitmap. Dispose releases the component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed objects are
            ' left alone. Components may also be Nothing if no component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls, so
            ' the control fields do not need separate disposal here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from other code in the same assembly. WithEvents lets
    ''' Handles clauses attach event handlers to whatever control is assigned to the field.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update the labels and
    ''' list boxes directly without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A FlowLayoutPanel positions its child panels one after another in flow order rather than at
    ''' fixed coordinates, so the order in which panels are added decides where they appear.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox45 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ListBox5 is declared before ListBox1 to ListBox4. Declaration order has no effect on the
    ''' on-screen layout or on the order controls are added.
    ''' </summary>
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Lbl_D_ and Lbl_V_ fields each form a series numbered 01 to 10 but are declared out of
    ''' order. Code that reaches them by number has to use the names, because declaration order
    ''' gives no usable index.
    ''' </summary>
    Friend WithEvents Lbl_D_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_04 As System.Windows.Forms.Label

    ''' <summary>
    ''' A single ToolTip component serves every control, with the text set per control through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_printSet As System.Windows.Forms.Button
    Friend WithEvents Btn_print As System.Windows.Forms.Button
    ''' <summary>
    ''' A PrintDocument produces output only through its PrintPage event, which Print raises once
    ''' per page until the handler sets HasMorePages to False.
    ''' </summary>
    Friend WithEvents Print_BarCode As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label

    ''' <summary>
    ''' In VB the bound in parentheses is the upper index, so InputStr holds seven elements (indices
    ''' 0 to 6). Each element starts as Nothing.
    ''' </summary>
    Private InputStr(6) As String
    ''' <summary>
    ''' OutputStr likewise holds six elements, indices 0 to 5.
    ''' </summary>
    Private OutputStr(5) As String
    ''' <summary>
    ''' Each of these five lists is created by its field initializer, which runs before the
    ''' constructor body. The lists therefore exist and are empty from the start and are only
    ''' Nothing if reassigned.
    ''' </summary>
    Private List停机报警 As New List(Of String)
    Private List跳闸停机 As New List(Of String)
    Private List跳闸不停机 As New List(Of String)
    Private List警告 As New List(Of String)
    Private List指示 As New List(Of String)
    ''' <summary>
    ''' These five strings start as Nothing, not as empty strings, until code assigns them.
    ''' Concatenation treats Nothing as empty, but members such as Length throw on it.
    ''' </summary>
    Private LabelShutdown As String
    Private LabelTrip As String
    Private LabelClosemains As String
    Private LabelAlarm As String
    Private LabelIndication As String
    ''' <summary>
    ''' tmpInt is shared by every method of the form rather than being local, so its value carries
    ''' over between calls and starts at 0.
    ''' </summary>
    Private tmpInt As Integer
    ''' <summary>
    ''' The explicit False equals the Boolean default, so a new form instance always begins with
    ''' ifFirst cleared.
    ''' </summary>
    Private ifFirst As Boolean = False
    ''' <summary>
    ''' The bitmap field starts as Nothing, so code that draws or prints from it has to handle the
    ''' unassigned case.
    ''' </summary>
    Private image As System.Drawing.Bitmap

    ''' <summary>
    ''' InitializeComponent must run before any code touches a control field, because until then
    ''' every WithEvents field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
