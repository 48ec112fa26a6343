Namespace My.Resources

    ''' <summary>
    ''' The project's own resources (Resources.resx).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Ixnovia.Application.DK10501_6.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Toolbar image, a blank 32x32 placeholder.
        ''' </summary>
        Friend ReadOnly Property _32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("32"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
