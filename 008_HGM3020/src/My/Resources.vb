' The pictures the screens show; the originals are not in the repository, so each is a blank placeholder.
Namespace My.Resources
    ''' <summary>
    ''' HideModuleName lets callers write My.Resources.Name without naming the Resources module
    ''' between the namespace and the property.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        ''' <summary>
        ''' Each property builds a new Bitmap on every read, so nothing is cached or shared between
        ''' calls. A caller that assigns one to a control owns it and should dispose the old image
        ''' when it swaps to another.
        ''' </summary>
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                ' A new 32 by 32 Bitmap uses the 32-bit ARGB format with every pixel fully
                ' transparent. A PictureBox therefore shows its background colour here, whichever
                ' state the picture stands for.
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        ''' <summary>
        ''' The pairs that differ only in state (this one and the one above, Close and Open, the
        ''' gray and green pictures) are separate objects. Code that tells a state by comparing an
        ''' image with Is against a second read of a property gets False every time, because each
        ''' read returns another instance.
        ''' </summary>
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Led_Q_gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Led_Q_red() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Load_6110_Gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Load_6110_Green() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        ''' <summary>
        ''' Inside a module these names do not clash with Form.Close or File.Open; callers reach
        ''' them only through My.Resources.
        ''' </summary>
        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        ''' <summary>
        ''' The names are used exactly as declared, leading underscore included, because callers
        ''' bind to these property names.
        ''' </summary>
        Friend ReadOnly Property _auto_hand() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property _open_close() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property start() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property gem_CO_gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property gen_CO_green() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property gen_gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property gen_green() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        ''' <summary>
        ''' Every property here has the same 32 by 32 size, so a control sized for one of them fits
        ''' any other without relayout.
        ''' </summary>
        Friend ReadOnly Property load_gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property load_green() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property main_gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property mains_CO_gray() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property mains_CO_green() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property mains_green() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
        ''' <summary>
        ''' Like the others, this returns a fresh object on each call. Reading it inside a paint or
        ''' timer handler creates a Bitmap per event unless the caller keeps one.
        ''' </summary>
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property
    End Module
End Namespace
