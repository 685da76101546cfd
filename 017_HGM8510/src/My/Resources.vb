' The pictures the screens show; the originals are not in the repository, so each is a blank
' placeholder, one object a name.
Namespace My.Resources
    ''' <summary>
    ''' HideModuleName lets callers write My.Resources.AlarmMute without naming the Resources module
    ''' in between.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        ''' <summary>
        ''' Cache of one Bitmap per key, filled on first use and never cleared. Every later reader
        ''' of a key gets the same object, so disposing or drawing on a returned bitmap changes it
        ''' for every other caller.
        ''' </summary>
        Private ReadOnly Images As New Dictionary(Of String, System.Drawing.Bitmap)

        ''' <summary>
        ''' Looks the name up with the Dictionary's default string comparer, which is ordinal and
        ''' case-sensitive, so "Open" and "open" would be two entries. On a miss it stores a new 16
        ''' by 16 bitmap and then returns that stored bitmap.
        ''' </summary>
        Private Function Blank(ByVal name As String) As System.Drawing.Bitmap
            If Not Images.ContainsKey(name) Then Images(name) = New System.Drawing.Bitmap(16, 16)
            Return Images(name)
        End Function

        ''' <summary>
        ''' Each property passes its own name as the key. The first read of AlarmMute creates its
        ''' bitmap, and a second read returns that same instance rather than a new one.
        ''' </summary>
        Friend ReadOnly Property AlarmMute() As System.Drawing.Bitmap
            Get
                Return Blank("AlarmMute")
            End Get
        End Property
        ''' <summary>
        ''' The key is "Close", spelled exactly like the property, so it never collides with the
        ''' "Open" entry further down.
        ''' </summary>
        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return Blank("Close")
            End Get
        End Property
        Friend ReadOnly Property Fn() As System.Drawing.Bitmap
            Get
                Return Blank("Fn")
            End Get
        End Property
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Blank("Green_Ulight")
            End Get
        End Property
        ''' <summary>
        ''' The key is the Chinese property name itself, and the ordinal lookup compares it
        ''' character for character.
        ''' </summary>
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return Blank("LED亮")
            End Get
        End Property
        Friend ReadOnly Property Led_Q_gray() As System.Drawing.Bitmap
            Get
                Return Blank("Led_Q_gray")
            End Get
        End Property
        Friend ReadOnly Property Led_Q_red() As System.Drawing.Bitmap
            Get
                Return Blank("Led_Q_red")
            End Get
        End Property
        ''' <summary>
        ''' Load_6110_Gray and Load_6110_Green use separate keys, so each state has its own bitmap
        ''' object.
        ''' </summary>
        Friend ReadOnly Property Load_6110_Gray() As System.Drawing.Bitmap
            Get
                Return Blank("Load_6110_Gray")
            End Get
        End Property
        Friend ReadOnly Property Load_6110_Green() As System.Drawing.Bitmap
            Get
                Return Blank("Load_6110_Green")
            End Get
        End Property
        Friend ReadOnly Property Logic0() As System.Drawing.Bitmap
            Get
                Return Blank("Logic0")
            End Get
        End Property
        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Return Blank("Open")
            End Get
        End Property
        Friend ReadOnly Property TestGen() As System.Drawing.Bitmap
            Get
                Return Blank("TestGen")
            End Get
        End Property
        Friend ReadOnly Property TestLight() As System.Drawing.Bitmap
            Get
                Return Blank("TestLight")
            End Get
        End Property
        ''' <summary>
        ''' The leading underscore is part of the key. "_auto" and "auto" would be different
        ''' entries.
        ''' </summary>
        Friend ReadOnly Property _auto() As System.Drawing.Bitmap
            Get
                Return Blank("_auto")
            End Get
        End Property
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return Blank("_stop")
            End Get
        End Property
        Friend ReadOnly Property gem_CO_gray() As System.Drawing.Bitmap
            Get
                Return Blank("gem_CO_gray")
            End Get
        End Property
        Friend ReadOnly Property gen_gray() As System.Drawing.Bitmap
            Get
                Return Blank("gen_gray")
            End Get
        End Property
        Friend ReadOnly Property gen_green() As System.Drawing.Bitmap
            Get
                Return Blank("gen_green")
            End Get
        End Property
        ''' <summary>
        ''' lineGreen and linegray differ in the case of the "g" as well as in the colour word. Each
        ''' key must be passed exactly as written here.
        ''' </summary>
        Friend ReadOnly Property lineGreen() As System.Drawing.Bitmap
            Get
                Return Blank("lineGreen")
            End Get
        End Property
        Friend ReadOnly Property linegray() As System.Drawing.Bitmap
            Get
                Return Blank("linegray")
            End Get
        End Property
        Friend ReadOnly Property load_gray() As System.Drawing.Bitmap
            Get
                Return Blank("load_gray")
            End Get
        End Property
        Friend ReadOnly Property main_gray() As System.Drawing.Bitmap
            Get
                Return Blank("main_gray")
            End Get
        End Property
        Friend ReadOnly Property mains_CO_gray() As System.Drawing.Bitmap
            Get
                Return Blank("mains_CO_gray")
            End Get
        End Property
        ''' <summary>
        ''' manual and _auto use different keys, so a caller that swaps one picture for the other
        ''' still gets two distinct objects.
        ''' </summary>
        Friend ReadOnly Property manual() As System.Drawing.Bitmap
            Get
                Return Blank("manual")
            End Get
        End Property
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Blank("openfolderHS")
            End Get
        End Property
        Friend ReadOnly Property start() As System.Drawing.Bitmap
            Get
                Return Blank("start")
            End Get
        End Property
        ''' <summary>
        ''' 开关_合 and 开关_断 are two keys, so code that compares the returned reference can tell the
        ''' two switch pictures apart.
        ''' </summary>
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return Blank("开关_合")
            End Get
        End Property
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Blank("开关_断")
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return Blank("急停_断")
            End Get
        End Property
        ''' <summary>
        ''' 曲线 is the last property. A new picture needs its own property with a key that no other
        ''' property uses, or two names would share one bitmap.
        ''' </summary>
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return Blank("曲线")
            End Get
        End Property
    End Module
End Namespace
