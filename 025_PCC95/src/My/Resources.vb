' The pictures the screens show; the originals are not in the repository, so each is a blank
' placeholder, one instance a name (the status screen compares the picture it shows).
Namespace My.Resources
    ''' <summary>
    ''' The attribute lets callers write My.Resources.LED亮 without naming the module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        ''' <summary>
        ''' Holds one bitmap per name for the whole run, shared by every caller.
        ''' </summary>
        Private ReadOnly Pictures As New Dictionary(Of String, System.Drawing.Bitmap)

        ''' <summary>
        ''' The first request for a name creates a blank 16 by 16 bitmap; every later request
        ''' returns that same instance, so pictures can be compared by reference.
        ''' </summary>
        Private Function Picture(ByVal Name As String) As System.Drawing.Bitmap
            If Not Pictures.ContainsKey(Name) Then Pictures(Name) = New System.Drawing.Bitmap(16, 16)
            Return Pictures(Name)
        End Function

        ''' <summary>
        ''' Lamp shows this picture for an unlit lamp and LED亮 for a lit one.
        ''' </summary>
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Picture("Green_Ulight")
            End Get
        End Property
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return Picture("LED亮")
            End Get
        End Property
        ''' <summary>
        ''' The status screen shows this for an open input and 开关_合 for a closed one; 急停_断 and 急停_合
        ''' do the same for the emergency stop.
        ''' </summary>
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Picture("开关_断")
            End Get
        End Property
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return Picture("开关_合")
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return Picture("急停_断")
            End Get
        End Property
        Friend ReadOnly Property 急停_合() As System.Drawing.Bitmap
            Get
                Return Picture("急停_合")
            End Get
        End Property
        ''' <summary>
        ''' As in every property here, the string passed to Picture is the key, so two properties
        ''' given the same string would share one bitmap.
        ''' </summary>
        Friend ReadOnly Property play_green() As System.Drawing.Bitmap
            Get
                Return Picture("play_green")
            End Get
        End Property
        Friend ReadOnly Property play_resume() As System.Drawing.Bitmap
            Get
                Return Picture("play_resume")
            End Get
        End Property
        Friend ReadOnly Property pause_18px() As System.Drawing.Bitmap
            Get
                Return Picture("pause_18px")
            End Get
        End Property
        Friend ReadOnly Property stop_18px() As System.Drawing.Bitmap
            Get
                Return Picture("stop_18px")
            End Get
        End Property
        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return Picture("saveHS")
            End Get
        End Property
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Picture("openfolderHS")
            End Get
        End Property
    End Module
End Namespace
