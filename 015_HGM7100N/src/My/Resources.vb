' The pictures the screens show; the originals are not in the repository, so each is a blank
' placeholder of the size it is shown at.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private _NEW0 As System.Drawing.Bitmap

        ''' <summary>The marker in the first column of Frm_Translate's rows.</summary>
        Friend ReadOnly Property NEW0() As System.Drawing.Bitmap
            Get
                If _NEW0 Is Nothing Then _NEW0 = New System.Drawing.Bitmap(16, 16)
                Return _NEW0
            End Get
        End Property
    End Module
End Namespace
