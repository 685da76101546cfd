' The pictures FrmWarning shows; the originals are not in the repository, so each is a blank placeholder.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property warning1() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(48, 48)
            End Get
        End Property
    End Module
End Namespace
