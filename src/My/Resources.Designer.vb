Option Strict On
Option Explicit On


Namespace My.Resources

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("KAI_Bridezo_.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property globe_light_3d_desktop_backgrounds_wallpaper_normal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("globe_light_3d_desktop_backgrounds_wallpaper_normal"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
