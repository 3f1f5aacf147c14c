''' <summary>
''' Members of this module can be called without the module name. Each bitmap method does a fresh
''' lookup under the current culture setting, so callers that need a stable image should keep the
''' result themselves.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module ImageResources

    ''' <summary>
    ''' Built on first use by ResourceManagerInstance and kept for the life of the application
    ''' domain. There is no lock, so two threads arriving at once may each build a manager, and the
    ''' later assignment is the one kept. Both read the same embedded resources, so the results
    ''' match either way.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' While this is Nothing, ResourceManager resolves lookups against the calling thread's
    ''' CurrentUICulture. The culture can therefore differ per thread until SetCulture assigns a
    ''' fixed one.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo

    '<summary>
    '  Returns the cached ResourceManager instance used by this module.
    '</summary>
    Friend Function ResourceManagerInstance() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            ' The resolved base name must match the name of the embedded .resources stream in this
            ' assembly. If it does not, the manager is still created here, but the first GetObject
            ' call throws MissingManifestResourceException.
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResolver.ResolveString(1411133773), GetType(ImageResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    ''' <summary>
    ''' Returns Nothing until SetCulture has been called with a culture.
    ''' </summary>
    Friend Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '<summary>
    '  Sets the culture used for all resource lookups of this module.
    '</summary>
    Friend Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        ' This changes lookups for this module only; LocalizedResources keeps its own culture. The
        ' new culture applies to later calls, and bitmaps already handed out are not reloaded.
        ' Passing Nothing returns to the thread's UI culture.
        resourceCulture = value
    End Sub

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem01() As System.Drawing.Bitmap
        ' A key that is absent from both the requested culture and the neutral resources makes
        ' GetObject return Nothing. This method then returns Nothing instead of throwing, so
        ' callers must handle a missing image. The same applies to every bitmap method below.
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133796), resourceCulture)
        ' If the stored entry is not a Bitmap, CType throws InvalidCastException here. No
        ' conversion from other image types is attempted.
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem02() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133811), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem03() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133831), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem04() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133871), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem05() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133884), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem06() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133900), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem07() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411212906), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem08() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133917), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem09() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133935), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem10() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133945), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem11() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133963), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem12() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133974), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem13() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411133987), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem14() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134003), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem15() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134044), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem16() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134063), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem17() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134065), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem18() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134108), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem19() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134098), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem20() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134112), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem21() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134129), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem22() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134173), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem23() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134191), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem24() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134200), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem25() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134223), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem26() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134208), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem27() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134225), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem28() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134247), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem29() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134262), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem30() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134272), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem31() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134289), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem32() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134305), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem33() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134327), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function BitmapItem34() As System.Drawing.Bitmap
        Dim obj As Object = ResourceManagerInstance().GetObject(StringResolver.ResolveString(1411134346), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

End Module
