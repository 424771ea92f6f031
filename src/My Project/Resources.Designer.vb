Option Strict On
Option Explicit On

Namespace My.Resources

    'REMARQUE : ce fichier est généré à partir de Resources.resx.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BrileVan.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _0_0__371_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0_0__371_"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
