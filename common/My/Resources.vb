Namespace My.Resources

    ''' <summary>
    ''' The pictures of Resources.resx (blank placeholders for the missing art), in the form that
    ''' Visual Basic's resource generator gives them.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        ''' <summary>
        ''' Stays Nothing until ResourceManager first runs and is reused by every picture property
        ''' after that.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    ' The base name "Resources" is looked up among the manifest resources of the
                    ' assembly holding this module.
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property About_Logo() As System.Drawing.Bitmap
            Get
                ' GetObject returns Nothing for a name that is not in the resources, and CType
                ' passes that Nothing on to the caller.
                Return CType(ResourceManager.GetObject("About_Logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xy() As System.Drawing.Bitmap
            Get
                ' xy and xz follow the same lookup pattern as About_Logo.
                Return CType(ResourceManager.GetObject("xy"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xz() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xz"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
