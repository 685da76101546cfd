' The pictures the status screen shows. The originals are not in the repository, so each is a
' blank placeholder of its own.
Namespace My.Resources
    ''' <summary>
    ''' HideModuleName lets other code reach these members as My.Resources.Name, without naming the
    ''' Resources module in between.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        ''' <summary>
        ''' Each initializer runs once, before the module is first used, so every read of a property
        ''' returns the same Bitmap object. Drawing on it or disposing it therefore changes or
        ''' breaks it for every control that shows it.
        ''' </summary>
        Friend ReadOnly Property 开关_断 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        Friend ReadOnly Property 开关_合 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        Friend ReadOnly Property 急停_断 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        Friend ReadOnly Property 急停_合 As System.Drawing.Bitmap = New System.Drawing.Bitmap(24, 24)
        ''' <summary>
        ''' The sizes fall into groups in declaration order: 24 by 24 above, 16 by 16 from here, 48
        ''' by 48 from load_gray and 32 by 32 from Close.
        ''' </summary>
        Friend ReadOnly Property Green_Ulight As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
        Friend ReadOnly Property LED亮 As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
        Friend ReadOnly Property Led_Q_gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
        Friend ReadOnly Property Led_Q_red As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
        ''' <summary>
        ''' Each of these 48 by 48 entries is its own Bitmap, so replacing the image behind one name
        ''' leaves the others as they are.
        ''' </summary>
        Friend ReadOnly Property load_gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property load_green As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property Load_6110_Gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property Load_6110_Green As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property mains_CO_gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property mains_CO_green As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property gem_CO_gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property gen_CO_green As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property main_gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property mains_green As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property gen_gray As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property gen_green As System.Drawing.Bitmap = New System.Drawing.Bitmap(48, 48)
        Friend ReadOnly Property Close As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
        Friend ReadOnly Property Open As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
        Friend ReadOnly Property _auto As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
        Friend ReadOnly Property start As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
        Friend ReadOnly Property manual As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
        Friend ReadOnly Property _stop As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
    End Module
End Namespace
