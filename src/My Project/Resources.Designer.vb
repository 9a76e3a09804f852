Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the images in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Listino_Cylalia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property LOGHI_IST_PSR_CYLALIA() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOGHI_IST_PSR_CYLALIA"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Marche170() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Marche170"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
