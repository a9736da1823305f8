Namespace My.Resources

    ''' <summary>
    ''' The project's resources, read from My Project/Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Depth_Map_Extraction.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Placeholder picture shown by every picture box before a photo is opened.
        ''' </summary>
        Friend ReadOnly Property SD_default_image() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SD_default_image"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
