Option Strict On
Option Explicit On

Namespace My.Resources

    'My.Resources: the pictures in My\Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Lanravel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property header__Lanravel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("header__Lanravel"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
