' The pictures the screens show; the originals are not in the repository, so each is a blank
' placeholder of the size its picture box shows.
Namespace My.Resources
    ''' <summary>
    ''' HideModuleNameAttribute lets callers write My.Resources.Gray_ULight and similar, without
    ''' naming the Resources module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        ''' <summary>
        ''' Cache keyed by image name and shared by every property below, so each name yields one
        ''' Bitmap for the life of the process. Every caller gets that same instance, so disposing
        ''' it would leave later callers with an unusable bitmap.
        ''' </summary>
        Private ReadOnly Images As New Dictionary(Of String, System.Drawing.Bitmap)

        ''' <summary>
        ''' Creates the bitmap on the first request for a name and returns the cached one after
        ''' that. w and h only matter on that first call; for example, Blank("Local", 65, 47) stores
        ''' a 65 by 47 bitmap, and every later call for "Local" returns that same object whatever
        ''' size is passed.
        ''' </summary>
        Private Function Blank(ByVal name As String, ByVal w As Integer, ByVal h As Integer) As System.Drawing.Bitmap
            If Not Images.ContainsKey(name) Then Images(name) = New System.Drawing.Bitmap(w, h)
            Return Images(name)
        End Function

        ''' <summary>
        ''' The three status lights are each 16 by 16.
        ''' </summary>
        Friend ReadOnly Property Gray_ULight() As System.Drawing.Bitmap
            Get
                Return Blank("Gray_ULight", 16, 16)
            End Get
        End Property
        Friend ReadOnly Property Green_ULight() As System.Drawing.Bitmap
            Get
                Return Blank("Green_ULight", 16, 16)
            End Get
        End Property
        Friend ReadOnly Property Red_ULight() As System.Drawing.Bitmap
            Get
                Return Blank("Red_ULight", 16, 16)
            End Get
        End Property
        ''' <summary>
        ''' Local, Remote, Reset, _stop and start are all 65 by 47.
        ''' </summary>
        Friend ReadOnly Property Local() As System.Drawing.Bitmap
            Get
                Return Blank("Local", 65, 47)
            End Get
        End Property
        Friend ReadOnly Property Remote() As System.Drawing.Bitmap
            Get
                Return Blank("Remote", 65, 47)
            End Get
        End Property
        Friend ReadOnly Property Reset() As System.Drawing.Bitmap
            Get
                Return Blank("Reset", 65, 47)
            End Get
        End Property
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return Blank("_stop", 65, 47)
            End Get
        End Property
        Friend ReadOnly Property start() As System.Drawing.Bitmap
            Get
                Return Blank("start", 65, 47)
            End Get
        End Property
        ''' <summary>
        ''' 开关_断 and 开关_合 are both 48 by 24.
        ''' </summary>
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
        ''' <summary>
        ''' This one is 20 by 20.
        ''' </summary>
        Friend ReadOnly Property XLK() As System.Drawing.Bitmap
            Get
                Return Blank("XLK", 20, 20)
            End Get
        End Property
        ''' <summary>
        ''' openfolderHS, play_green, saveHS and stop_16px are each 16 by 16.
        ''' </summary>
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Blank("openfolderHS", 16, 16)
            End Get
        End Property
        Friend ReadOnly Property play_green() As System.Drawing.Bitmap
            Get
                Return Blank("play_green", 16, 16)
            End Get
        End Property
        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return Blank("saveHS", 16, 16)
            End Get
        End Property
        Friend ReadOnly Property stop_16px() As System.Drawing.Bitmap
            Get
                Return Blank("stop_16px", 16, 16)
            End Get
        End Property
        ''' <summary>
        ''' view_list is 24 by 24; the two zoom images that follow are 18 by 18.
        ''' </summary>
        Friend ReadOnly Property view_list() As System.Drawing.Bitmap
            Get
                Return Blank("view_list", 24, 24)
            End Get
        End Property
        Friend ReadOnly Property zoom_in_18px() As System.Drawing.Bitmap
            Get
                Return Blank("zoom_in_18px", 18, 18)
            End Get
        End Property
        Friend ReadOnly Property zoom_out_18px() As System.Drawing.Bitmap
            Get
                Return Blank("zoom_out_18px", 18, 18)
            End Get
        End Property
    End Module
End Namespace
