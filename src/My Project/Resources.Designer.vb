'------------------------------------------------------------------------------
' Strongly typed access to the images in Resources.resx, in the form that the
' Visual Studio resource generator writes.
'------------------------------------------------------------------------------

Namespace My.Resources

    'A strongly-typed resource class, for looking up localized strings, etc.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        'Returns the cached ResourceManager instance used by this class.
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GDC.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'Looks up a localized resource of type System.Drawing.Bitmap.
        Friend ReadOnly Property fondo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fondo"), System.Drawing.Bitmap)
            End Get
        End Property

        'Looks up a localized resource of type System.Drawing.Bitmap.
        Friend ReadOnly Property GenSolicitud() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GenSolicitud"), System.Drawing.Bitmap)
            End Get
        End Property

        'Looks up a localized resource of type System.Drawing.Bitmap.
        Friend ReadOnly Property GenSolicitudHover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GenSolicitudHover"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
