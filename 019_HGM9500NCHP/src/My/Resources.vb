' The pictures the screens show; the originals are not in the repository, so each is a blank
' placeholder of the size its picture box shows.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private ReadOnly Images As New Dictionary(Of String, System.Drawing.Bitmap)

        Private Function Blank(ByVal name As String, ByVal w As Integer, ByVal h As Integer) As System.Drawing.Bitmap
            If Not Images.ContainsKey(name) Then Images(name) = New System.Drawing.Bitmap(w, h)
            Return Images(name)
        End Function

        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Blank("Green_Ulight", 24, 24)
            End Get
        End Property
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return Blank("LED亮", 24, 24)
            End Get
        End Property
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Blank("开关_断", 48, 24)
            End Get
        End Property
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return Blank("开关_合", 48, 24)
            End Get
        End Property
    End Module
End Namespace
