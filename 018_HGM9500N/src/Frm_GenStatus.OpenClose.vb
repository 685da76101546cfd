Partial Public Class Frm_GenStatus
    ''' <summary>The QR code of the serial that Btn_print encodes and the page then prints.</summary>
    Private image As System.Drawing.Bitmap

    ''' <summary>Opening the screen asks the cycle for the live data and starts the refresh timer.</summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        SetInitEngineStrongInfo()
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Print_BarCode_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        PrinterBarCode(image, TextBox1.Text, e)
    End Sub
End Class
