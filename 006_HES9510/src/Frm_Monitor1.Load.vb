Partial Public Class Frm_Monitor1
    ''' <summary>
    ''' Captions are set for the current language before the page first appears.
    ''' </summary>
    Private Sub Frm_Monitor1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
    End Sub
End Class
