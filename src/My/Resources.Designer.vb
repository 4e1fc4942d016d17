Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  Clase de recurso fuertemente tipado para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Downloader.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ferfurojo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ferfurojo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fondo_ojo_orig() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fondo_ojo_orig", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property intropatinet2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("intropatinet2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UNDO_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UNDO_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
