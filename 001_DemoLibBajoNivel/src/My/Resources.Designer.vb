Namespace My.Resources

    ''' <summary>
    ''' The typed access to My/Resources.resx, as the resource designer writes it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Demo_Lib_Bajo_Nivel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property contactenos() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contactenos"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Epson_logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Epson_logo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
