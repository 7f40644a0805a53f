Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the images in Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Cable_TV_Subscription.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about001() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about001"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property proback() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("proback"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Register_Now() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Register_Now"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VELMERIX_Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VELMERIX_Logo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
