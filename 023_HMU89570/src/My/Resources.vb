' The pictures the screens show; the originals are not in the repository, so each is a blank placeholder.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(21, 18)
            End Get
        End Property
    End Module
End Namespace
