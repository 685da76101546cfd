' Declares the Windows Forms window Frm_THD: a set of label fields held WithEvents so Handles
' clauses can bind their events, a container for components, a constructor and a Dispose override.
' Construction runs InitializeComponent first, and disposal releases the container before the base
' form. Option Strict Off allows late binding and implicit narrowing conversions here, while
' Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Threading
Imports System.IO.Ports
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_THD
	Inherits System.Windows.Forms.Form
#Region "定义窗体变量控件等"
	''' <summary>
	''' Container for non-control components; it can be Nothing, which Dispose checks before
	''' touching it.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Nine labels L2_1 to L2_9, declared in descending order; WithEvents means any Handles clause
	''' on them stays attached even if the field is reassigned.
	''' </summary>
	Friend WithEvents L2_9 As System.Windows.Forms.Label
	Friend WithEvents L2_8 As System.Windows.Forms.Label
	Friend WithEvents L2_7 As System.Windows.Forms.Label
	Friend WithEvents L2_6 As System.Windows.Forms.Label
	Friend WithEvents L2_5 As System.Windows.Forms.Label
	Friend WithEvents L2_4 As System.Windows.Forms.Label
	Friend WithEvents L2_3 As System.Windows.Forms.Label
	Friend WithEvents L2_2 As System.Windows.Forms.Label
	Friend WithEvents L2_1 As System.Windows.Forms.Label
	''' <summary>
	''' Remaining labels: even-numbered Label2 to Label40, then Label41, then odd-numbered Label1 to
	''' Label39 and Label42.
	''' </summary>
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents Label42 As System.Windows.Forms.Label
#End Region

	''' <summary>
	''' The constructor runs InitializeComponent before anything else, so any code that uses the
	''' labels must come after that call.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		InitializeComponent()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			' The container is released only on an explicit Dispose call; when disposing is False,
			' the call comes from finalization and managed objects must be left alone.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' Placed in Finally so the base form still disposes even if disposing the container
			' throws.
			MyBase.Dispose(disposing)
		End Try
	End Sub

End Class
