Namespace My.Resources

    ''' <summary>
    ''' The program's own images (Resources.resx): the fold check box pictures of the lists.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("mimeVia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property out_minuscol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("out_minuscol"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property out_pluscol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("out_pluscol"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
