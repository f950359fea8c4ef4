Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The library's resources (Resources.resx).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FcBackupKit.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property back_img() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_img"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
