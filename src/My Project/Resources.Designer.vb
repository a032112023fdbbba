Option Strict On
Option Explicit On

Namespace My.Resources

    'Diese Klasse wurde von der StronglyTypedResourceBuilder-Klasse aus Resources.resx generiert.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Strom.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Chart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Chart"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LEDError1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LEDError1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LEDoff1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LEDoff1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LEDon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LEDon1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
