' Sets up the designer-managed half of a Windows Forms form: it disposes the form's component
' container and declares the form's controls and its private working state. Every control is a
' WithEvents field, so methods of the class can bind to its events with Handles clauses, and
' assigning a new control to a field moves those bindings to it. None of the other fields has an
' initializer, so arrays, lists and object references stay Nothing, numbers stay zero and flags
' stay False until some method sets them.
Imports System.Threading
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_SBQ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's Dispose run even if disposing the component
        ' container throws, so the window handle and child controls are still released.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing is True), and
            ' the container can be Nothing, so both checks are needed to avoid a
            ' NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form gets the same disposing flag, so it follows the same cleanup path as
            ' this override.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared Friend, so any code in the same assembly can read and change them
    ''' directly, not only this form.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar

    ''' <summary>
    ''' These sixteen NumericUpDown fields form eight pairs, named by a leading digit from 0 to 7
    ''' and a trailing 1 or 2; nud_max and nud_min further down are a separate pair outside this
    ''' pattern.
    ''' </summary>
    Friend WithEvents nud_02 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_72 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_71 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_62 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_61 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_52 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_42 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_41 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' AxTChart1 is an ActiveX control hosted through an AxHost wrapper, so it only loads where the
    ''' underlying COM control is registered and the UI thread is single-threaded apartment.
    ''' </summary>
    Friend WithEvents AxTChart1 As AxTeeChart.AxTChart
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' may use these controls directly, but a slow handler freezes the form and ticks that fall due
    ''' meanwhile are not queued.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents FlowLayoutPanel7 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents nud_max As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_min As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label_JDTemp As System.Windows.Forms.Label
    Friend WithEvents Label_QDQTemp As System.Windows.Forms.Label
    Friend WithEvents Label_DV As System.Windows.Forms.Label
    Friend WithEvents Label_DA As System.Windows.Forms.Label
    Friend WithEvents Label_QV As System.Windows.Forms.Label
    Friend WithEvents Label_QA As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim fields are Private; sw is not constructed here, so using it before a New
    ''' Stopwatch is assigned throws a NullReferenceException.
    ''' </summary>
    Dim sw As Stopwatch
    ''' <summary>
    ''' isLoad starts False when the form is created.
    ''' </summary>
    Dim isLoad As Boolean
    ''' <summary>
    ''' 用于获取缺省参数的索引
    ''' </summary>
    ''' <remarks></remarks>
    Public Combos() As ComboBox
    ''' <summary>
    ''' 当前通道最大曲线条数
    ''' </summary>
    ''' <remarks></remarks>
    Public CurveMax() As Long
    ''' <summary>
    ''' Like CurveMax, CurveMin is a public Long array that stays Nothing until it is resized, so
    ''' indexing it first throws; Long gives it a 64-bit range.
    ''' </summary>
    Public CurveMin() As Long
    ''' <summary>
    ''' Cures also stays Nothing until it is sized with ReDim, so every method must size it before
    ''' indexing it.
    ''' </summary>
    Dim Cures() As _CureItem
    Dim PageCount As Integer
    Dim DisplayCount As Integer '在主页面上显示的曲线数量
    Dim ScaleX As Integer   '倍率

    ''' <summary>
    ''' DataListX has no New, so it is Nothing until a method creates the list, and calling Add on
    ''' it before that throws.
    ''' </summary>
    Dim DataListX As List(Of Double)
    ''' <summary>
    ''' Unlike DataListX, DisplayDataArrX is a plain array, so growing it needs ReDim, and ReDim
    ''' without Preserve drops its current contents.
    ''' </summary>
    Dim DisplayDataArrX() As Double
    Dim beginIndex As Integer
    Dim selCount As Integer
    Dim scrollEndFlag As Boolean
    ''' <summary>
    ''' OldData and first have no As clause, so they are typed Object; values stored in them are
    ''' boxed, and member access on them is late-bound at run time.
    ''' </summary>
    Dim OldData
    Dim first
    ''' <summary>
    ''' playFlag is an Int16, so it holds only values from -32768 to 32767, and assigning a larger
    ''' Integer to it raises an OverflowException.
    ''' </summary>
    Dim playFlag As Int16
    Dim oldmis As Integer

    ''' <summary>
    ''' hfFlag and alreadySet start False with the form and nothing here resets them, so any method
    ''' that relies on them must set and clear them itself.
    ''' </summary>
    Dim hfFlag As Boolean
    Dim alreadySet As Boolean
End Class
