Namespace My.Resources
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property no() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("no"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property yes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yes"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
