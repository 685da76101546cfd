' Holds the main form's state flags, a shared timer and two string lists, and disposes
' designer-created components before the base form cleans up.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "变量定义"
    Private LFlag As Boolean = False '标签序列号进入标记
    Private NetErr As Boolean = False
    Private tempWarnfr As New NorleNix.FrmWarning
    Public SplitState As Boolean = True
    Private SplitRefresh As Boolean = False
    Private TreeFix As Boolean = True

    ''' <summary>
    ''' WithEvents lets handlers bind with Handles; this timer raises Elapsed on a pool thread
    ''' unless SynchronizingObject is set.
    ''' </summary>
    Public WithEvents TimerLoop As New System.Timers.Timer

    Private ComMainList As New List(Of String)
    Private ComShowList As New List(Of String)
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures base disposal runs even when component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的

End Class
