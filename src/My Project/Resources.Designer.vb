Namespace My.Resources

    'The project's own resources (Resources.resx beside this file): the language buttons' flags.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AquaLink.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property FLGFRAN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FLGFRAN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGGERM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FLGGERM"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGSPAIN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FLGSPAIN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGUK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FLGUK"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
