Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's own images and sound, read from Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PrivoBex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property beep() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("beep", Culture)
            End Get
        End Property

        Friend ReadOnly Property close2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close2", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property happy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("happy", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property novo2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("novo2", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property open2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("open2", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preview() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("preview", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
