Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function FlagValue01() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250643), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting01() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250681), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting01() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250699), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting01() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250710), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting012() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250748), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting01() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250766), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting01() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250772), _resourceCulture)
    End Function

    Friend Shared Function FlagValue02() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250790), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting02() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250828), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting02() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250846), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting02() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250853), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting022() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250867), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting02() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250909), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting02() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250923), _resourceCulture)
    End Function

    Friend Shared Function FontSetting03() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250933), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting03() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250951), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting03() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250962), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting032() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251000), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting03() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251018), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting03() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411251024), _resourceCulture)
    End Function

    Friend Shared Function ImeModeSetting04() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251042), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting04() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251081), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting042() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251095), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting04() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251105), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting04() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411251151), _resourceCulture)
    End Function

    Friend Shared Function SizeSetting052() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251161), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function TextSetting05() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411251188), _resourceCulture)
    End Function

    Friend Shared Function FlagValue03() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249171), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting04() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249230), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting05() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249257), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LinkAreaSetting01() As Global.System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249285), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.LinkArea)
    End Function

    Friend Shared Function PointSetting05() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249312), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting062() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249375), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting05() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249406), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting06() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411249429), _resourceCulture)
    End Function

    Friend Shared Function FlagValue04() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249460), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting05() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249518), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting06() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249540), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LinkAreaSetting02() As Global.System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249599), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.LinkArea)
    End Function

    Friend Shared Function PointSetting06() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249617), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting072() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249675), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting06() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249697), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting07() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411249755), _resourceCulture)
    End Function

    Friend Shared Function FlagValue05() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249777), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting06() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249810), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting07() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249843), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LinkAreaSetting03() As Global.System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249901), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.LinkArea)
    End Function

    Friend Shared Function PointSetting07() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249934), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting082() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249963), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting07() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249992), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting08() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250021), _resourceCulture)
    End Function

    Friend Shared Function FlagValue06() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250058), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting07() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250082), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting08() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250142), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LinkAreaSetting04() As Global.System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250167), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.LinkArea)
    End Function

    Friend Shared Function PointSetting08() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248175), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting09() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248199), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting08() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248227), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting09() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411248283), _resourceCulture)
    End Function

    Friend Shared Function FlagValue07() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248311), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting08() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248340), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting09() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248377), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting09() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248415), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting10() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248444), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting09() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248449), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting10() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411248486), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting01() As Global.System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248523), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function FlagValue08() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248559), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function ImeModeSetting10() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248589), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting10() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248592), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting11() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248630), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting10() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248664), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting11() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411248702), _resourceCulture)
    End Function

    Friend Shared Function AlignmentSetting01() As Global.System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248704), _resourceCulture)
        Return CType(obj, Global.System.Drawing.ContentAlignment)
    End Function

    Friend Shared Function FontSetting09() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248737), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function SizeSetting12() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248782), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function TextSetting12() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411248791), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting02() As Global.System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248828), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function FlagValue09() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248843), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function ImeModeSetting11() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248848), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting11() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248894), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting13() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248903), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting11() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248912), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting13() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411248953), _resourceCulture)
    End Function

    Friend Shared Function AlignmentSetting02() As Global.System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248970), _resourceCulture)
        Return CType(obj, Global.System.Drawing.ContentAlignment)
    End Function

    Friend Shared Function FlagValue10() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411248978), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function FontSetting10() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249012), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting12() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249026), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting12() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249061), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting14() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249103), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting12() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411249109), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting14() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411249151), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting03() As Global.System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247109), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function FlagValue11() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247144), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function ImeModeSetting13() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247177), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting13() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247215), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting15() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247244), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting13() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247249), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting15() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411247286), _resourceCulture)
    End Function

    Friend Shared Function AlignmentSetting03() As Global.System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247323), _resourceCulture)
        Return CType(obj, Global.System.Drawing.ContentAlignment)
    End Function

    Friend Shared Function FontSetting11() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247355), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function SizeSetting16() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247361), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function TextSetting16() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411247407), _resourceCulture)
    End Function

    Friend Shared Function AnchorSetting04() As Global.System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247413), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function FontSetting12() As Global.System.Drawing.Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247424), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Font)
    End Function

    Friend Shared Function ImeModeSetting14() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247469), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting14() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247483), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting17() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247488), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function

    Friend Shared Function IntSetting14() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247533), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function TextSetting17() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411247546), _resourceCulture)
    End Function

    Friend Shared Function AlignmentSetting04() As Global.System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247559), _resourceCulture)
        Return CType(obj, Global.System.Drawing.ContentAlignment)
    End Function

    Friend Shared Function AnchorSetting05() As Global.System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247599), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function FlagValue12() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247605), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function ImeModeSetting15() As Global.System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247645), _resourceCulture)
        Return CType(obj, Global.System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function PointSetting15() As Global.System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247658), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Point)
    End Function

    Friend Shared Function SizeSetting18() As Global.System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411247666), _resourceCulture)
        Return CType(obj, Global.System.Drawing.Size)
    End Function
End Class
