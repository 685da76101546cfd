' Partial form class that declares text tables for a generator-status screen: alarm-text arrays,
' sensor, input and output label arrays, a string list per alarm category, and parallel simplified
' Chinese, traditional Chinese and English tables for indications and fault suffixes. The
' constructor builds the designer controls, and Dispose frees the component container before the
' base form.
Imports System.ComponentModel
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB declares the upper bound, so 175 gives 176 slots (0 to 175) and 63 gives 64.
    ''' </summary>
    Dim ShutDown_user(175) As String  '停机报警内容
    Dim Trip_user(63) As String  '跳闸报警内容
    Dim Alarm0_user(175) As String '警告报警内容
    Dim Brake_user(63) As String   '跳闸停机
    Dim Reminder_user(63) As String '提示


    Dim Sensor(4) As String
    Dim InputStr(14) As String
    Dim OutputStr(7) As String

    Dim ListShutdown As List(Of String) = New List(Of String)
    Dim ListWarning As List(Of String) = New List(Of String)
    Dim ListTripAndStop As List(Of String) = New List(Of String)
    Dim ListTrip As List(Of String) = New List(Of String)
    Dim ListSafetyStop As List(Of String) = New List(Of String)
    Dim ListSafetyTrip As List(Of String) = New List(Of String)
    Dim ListBlock As List(Of String) = New List(Of String)
    Dim ListIndication As List(Of String) = New List(Of String)

    ''' <summary>
    ''' The three indication arrays are parallel, so one index picks the same message in each
    ''' language.
    ''' </summary>
    Dim Indication_Str_C() As String = {"DPF禁止指示", "需进行驻车再生", "需服务站进行再生", "氢轨保压测试中", "再生禁止", "后处理排温高", "后处理相关故障"}
    Dim Indication_Str_TW() As String = {"DPF禁止指示", "需進行駐車再生", "需服務站進行再生", "氢轨保压测试中", "再生禁止", "後處理排溫高", "後處理相關故障"}
    Dim Indication_Str_E() As String = {"DPF Inhibition", "Parking Regen", "Service Regen", "Hydrogen pressure testing", "Regen prohibited", "Regen exhaust high", "Post-process fault"}

    Dim JoinStr_C() As String = {"开路", "高", "低", "错误", "超速", "欠速", "丢失"}
    Dim JoinStr_TW() As String = {"開路", "高", "低", "錯誤", "超速", "欠速", "丢失"}
    ''' <summary>
    ''' The first four English suffixes carry a leading space, which the Chinese forms do not.
    ''' </summary>
    Dim JoinStr_E() As String = {" Open", " High", " Low", " Wrong", "Over Speed", "Under Speed", "Loss"}

    Public Sub New()
        InitializeComponent()
    End Sub

    '释放资源
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if freeing the components throws.
        Try
            ' Managed components are released only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)

        End Try
    End Sub

End Class
