Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function SizeSetting01() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411134995), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting012() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135039), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function AnchorSetting012() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135047), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function PointSetting012() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135058), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function IntSetting022() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135099), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function SizeSetting02() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135107), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting032() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135148), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function TextSetting012() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411216383), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting022() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135157), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function PointSetting022() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135194), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting03() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135221), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting042() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135256), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function AnchorSetting032() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135291), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function PointSetting032() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135297), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function IntSetting052() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135337), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function SizeSetting04() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135344), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting062() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135388), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function TextSetting022() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411218255), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting042() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135396), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function PointSetting042() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135438), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting05() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135442), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting072() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411135482), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function TextSetting032() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411218331), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting052() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133470), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function PointSetting052() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133478), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting06() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133512), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting082() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133526), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function TextSetting042() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411218279), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting06() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133560), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function FlagSetting01() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133574), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function PointSetting062() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133615), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting07() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133623), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting092() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133635), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function TextSetting052() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411133675), _resourceCulture)
    End Function

    Friend Shared Function SizeSetting08() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411133687), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function TextSetting062() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411133712), _resourceCulture)
    End Function

End Class
