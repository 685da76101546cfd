' The pictures the status screen shows. The originals are not in the repository, so each is a
' blank placeholder of its own.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property 开关_断 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        Friend ReadOnly Property 开关_合 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        Friend ReadOnly Property 急停_断 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        Friend ReadOnly Property Green_Ulight As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
        Friend ReadOnly Property LED亮 As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
    End Module
End Namespace
