' Declares one part of a Windows Forms form: its string arrays and lists, three four-word tables
' of "open, high, low, wrong" in simplified Chinese, traditional Chinese and English, a
' constructor that builds the controls, and a Dispose override that frees the component container
' before the base form.
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' VB array bounds are upper indexes, so (175) gives 176 slots, 0 to 175.
    ''' </summary>
    Dim ShutDown_user(175) As String
    Dim Trip_user(63) As String
    Dim Alarm0_user(175) As String
    Dim Brake_user(63) As String
    Dim Reminder_user(63) As String

    Dim Sensor(5) As String

    Dim InputStr(25) As String
    Dim OutputStr(19) As String

    Dim ListShutdown As New List(Of String)
    Dim ListWarning As New List(Of String)
    Dim ListTripAndStop As New List(Of String)
    Dim ListTrip As New List(Of String)
    Dim ListSafetyStop As New List(Of String)
    Dim ListSafetyTrip As New List(Of String)
    Dim ListBlock As New List(Of String)
    ''' <summary>
    ''' The three tables share one order, so one index picks the same word in each language; only
    ''' the English entries carry a leading space.
    ''' </summary>
    Dim JoinStr_C() As String = { _
        "开路", _
        "高", _
        "低", _
        "错误" _
    }
    Dim JoinStr_TW() As String = { _
        "開路", _
        "高", _
        "低", _
        "錯誤" _
    }
    Dim JoinStr_E() As String = { _
        " Open", _
        " High", _
        " Low", _
        " Wrong" _
    }

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only when disposing is True, never on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
