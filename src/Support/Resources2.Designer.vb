Option Strict On
Option Explicit On


Namespace Support
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources2

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ResourceStrings.ReadString(6433), GetType(Resources2).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  覆寫目前執行緒的 CurrentUICulture 屬性，對象是所有
    '''  使用這個強類型資源類別的資源查閱。
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    Friend ReadOnly Property Image168() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ReadString(6476), resourceCulture)
            Return CType(obj, Bitmap)
        End Get
    End Property

    Friend ReadOnly Property Image171() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ReadString(6483), resourceCulture)
            Return CType(obj, Bitmap)
        End Get
    End Property

    Friend ReadOnly Property Image172() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ReadString(6490), resourceCulture)
            Return CType(obj, Bitmap)
        End Get
    End Property

    Friend ReadOnly Property Dial() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ReadString(6497), resourceCulture)
            Return CType(obj, Bitmap)
        End Get
    End Property

    Friend ReadOnly Property eraser() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ReadString(6506), resourceCulture)
            Return CType(obj, Bitmap)
        End Get
    End Property

End Module
End Namespace
