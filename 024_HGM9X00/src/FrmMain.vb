' Declares private state for the main window form: tree indices and counts, a timer, UDP receive
' state, print font, streams and page number, and a loop flag.
Imports NorleNix
Imports NorleNix.Language
Imports NorleNix.Com
Imports NorleNix.Edit
Imports NorleNix.IniFile
Imports NorleNix.Frame
Imports NorleNix.Comm
Imports System.IO.Ports
Imports System.IO
Imports HGM9X00.HGM3020
Imports HGM9X00.HES9510
Imports HGM9X00.HES9510_CHP
Imports System.Timers
Imports System.Threading
Imports System.Net.Sockets
Imports NorleNix.DataConvert
Imports LCMFiles
Imports System.Drawing.Printing

Imports FirmWareUpdate

Imports HGM9X00.HGM4010N_DC
Imports HGM9X00.HGM97XXN
Imports HGM9X00.EP4300
Imports HGM9X00.HGM8510
Imports HGM9X00.HGM9700


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "变量/常量声明"

    ''' <summary>
    ''' At class level, Dim makes these fields private to the form, and as Integers they start at
    ''' zero.
    ''' </summary>
    Dim PNodeIndex As Integer
    Dim ChildIndex As Integer
    Dim sumCount As Integer

    Dim sumCountShow As Integer
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, so a handler must marshal to the
    ''' UI thread before touching controls.
    ''' </summary>
    Dim ComTimer As Timers.Timer

    Dim IPbytes() As Byte
    ''' <summary>
    ''' A UdpClient holds an open socket until it is closed or disposed.
    ''' </summary>
    Dim Receive As UdpClient

    Private HGM8510_CurrentMonitorName As String

#End Region

#Region " 用户自定义函数 "


    ' 打印的字体
    Private printFont As Font
    ' 要打印的文本流,临时的,用来填页码的
    Private streamToPrintTemp As StreamReader
    ' 要打印的文本流
    Private streamToPrint As StreamReader
    ' 页码
    Private PageNum As Int32
#End Region

#Region "全局变量"

    '标志是否右键动作, 交给settree不动作. 2011/10/09

#End Region


    ''' <summary>
    ''' As a Boolean field, this starts as False.
    ''' </summary>
    Dim TimerLoop_Flag As Boolean

End Class
