Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _3D形状() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3D形状", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 戸当り() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("戸当り", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 戸当り左() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("戸当り左", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 戸当り右() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("戸当り右", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 底版開口部() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("底版開口部", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 底版格納部() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("底版格納部", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Front() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Front", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Right", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Left", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Back() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Back", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Top() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Top", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
