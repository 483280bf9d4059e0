Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The program's own resources (My Project/Resources.resx).</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ReceiveBridge.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The program's icon.</summary>
        Friend ReadOnly Property core() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("core"), System.Drawing.Icon)
            End Get
        End Property

        ''' <summary>The picture shown while an item's image loads.</summary>
        Friend ReadOnly Property Loader3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Loader3"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
