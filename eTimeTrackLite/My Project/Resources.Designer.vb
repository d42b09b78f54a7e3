Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The program's resources. Its menu images are not part of this build: they read as Nothing
    ''' and the menu items show their text alone.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("eTimeTrackLite.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property c_c() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c_c"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property c_c1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c_c1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property export() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("export"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
