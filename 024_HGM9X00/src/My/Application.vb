Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The application starts FrmMain. The saved settings (model, language, port, operator codes,
    ''' IP address) are read before the main form is created, so FrmMain_Load finds them in InitValue.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.HGM9X00.FrmMain
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Global.HGM9X00.Common.ReadInitValue()
        End Sub

        ''' <summary>
        ''' Under Mono the window system can still send mouse messages to a screen just closed; the
        ''' ObjectDisposedException that follows must not end the program. Every exception that
        ''' reaches here is written to standard error, so that its cause can be found.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Console.Error.WriteLine(e.Exception.ToString())
            e.ExitApplication = Not TypeOf e.Exception Is Global.System.ObjectDisposedException
        End Sub
    End Class

End Namespace
