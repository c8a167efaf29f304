'------------------------------------------------------------------------------
' Ressources de l'application (My Project\Resources.resx) : icônes, images et info-bulles.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("iKaizen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property home32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico2() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico2"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico3() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico3"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico7() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico7"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico8() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico8"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico9() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("ico9"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
