' The pictures the screens show; the originals are not in the repository, so each is a blank placeholder.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
    End Module
End Namespace
