' The pictures the screens show; the originals are not in the repository, so each is a blank
' placeholder of the size its picture box shows.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 16)
            End Get
        End Property
    End Module
End Namespace
