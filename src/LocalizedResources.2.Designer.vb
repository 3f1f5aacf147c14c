Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function GetImeMode1() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228217), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint1() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228224), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize1() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228266), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt1() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228272), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString1() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228314), _resourceCulture)
    End Function

    Friend Shared Function GetString2() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411187282), _resourceCulture)
    End Function

    Friend Shared Function GetColor1() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228320), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize2() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228372), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString3() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228409), _resourceCulture)
    End Function

    Friend Shared Function GetImeMode2() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228418), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint2() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228449), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize3() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228487), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt2() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228521), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString4() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228559), _resourceCulture)
    End Function

    Friend Shared Function GetColor2() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228561), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize4() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228619), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString5() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228626), _resourceCulture)
    End Function

    Friend Shared Function GetColor3() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228661), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize5() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226664), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString6() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226700), _resourceCulture)
    End Function

    Friend Shared Function GetColor4() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226704), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize6() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226756), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString7() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226793), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles1() As System.Windows.Forms.AnchorStyles
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226802), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetImeMode3() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226838), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint3() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226869), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize7() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226907), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt3() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226941), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString8() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226947), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles2() As System.Windows.Forms.AnchorStyles
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226981), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetImeMode4() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227023), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint4() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227024), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize8() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227060), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt4() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227100), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString9() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227104), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles3() As System.Windows.Forms.AnchorStyles
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227144), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetImeMode5() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227180), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint5() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227187), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize9() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227217), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt5() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227259), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString10() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227289), _resourceCulture)
    End Function

    Friend Shared Function GetColor5() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227299), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize10() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227351), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString11() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227384), _resourceCulture)
    End Function

    Friend Shared Function GetString12() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227421), _resourceCulture)
    End Function

    Friend Shared Function GetColor6() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227455), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize11() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227472), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString13() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227514), _resourceCulture)
    End Function

    Friend Shared Function GetString14() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227548), _resourceCulture)
    End Function

    Friend Shared Function GetColor7() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227583), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize12() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227602), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString15() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227638), _resourceCulture)
    End Function

    Friend Shared Function GetColor8() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225626), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize13() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225679), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString16() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225681), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles4() As System.Windows.Forms.AnchorStyles
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225723), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetAutoSizeMode1() As System.Windows.Forms.AutoSizeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225731), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AutoSizeMode)
    End Function

    Friend Shared Function GetImeMode6() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225761), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint6() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225800), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize14() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225810), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt6() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225848), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString17() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225858), _resourceCulture)
    End Function

    Friend Shared Function GetString18() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411187332), _resourceCulture)
    End Function

    Friend Shared Function GetColor9() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225896), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize15() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225922), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString19() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225957), _resourceCulture)
    End Function

    Friend Shared Function GetString20() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225996), _resourceCulture)
    End Function

    Friend Shared Function GetColor10() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226028), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize16() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226052), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString21() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226093), _resourceCulture)
    End Function

    Friend Shared Function GetColor11() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226106), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize17() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226153), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString22() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226189), _resourceCulture)
    End Function

    Friend Shared Function GetColor12() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226193), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize182() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226246), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString23() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226276), _resourceCulture)
    End Function

    Friend Shared Function GetColor13() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226314), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize19() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226362), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString24() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226395), _resourceCulture)
    End Function

    Friend Shared Function GetColor14() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226424), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize20() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226449), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString25() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226495), _resourceCulture)
    End Function

    Friend Shared Function GetString26() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411216508), _resourceCulture)
    End Function

    Friend Shared Function GetString27() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411216519), _resourceCulture)
    End Function

    Friend Shared Function GetString28() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411216553), _resourceCulture)
    End Function

    Friend Shared Function GetSize21() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226498), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString29() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411226538), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles5() As System.Windows.Forms.AnchorStyles
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226571), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetFont1() As System.Drawing.Font
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411226601), _resourceCulture)
        Return CType(objectValue, System.Drawing.Font)
    End Function

    Friend Shared Function GetPoint7() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224589), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize22() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224621), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt7() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224625), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetBool1() As Boolean
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224657), _resourceCulture)
        Return CType(objectValue, Boolean)
    End Function

    Friend Shared Function GetFont2() As System.Drawing.Font
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224688), _resourceCulture)
        Return CType(objectValue, System.Drawing.Font)
    End Function

    Friend Shared Function GetImeMode7() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224727), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint8() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224759), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize23() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224790), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt8() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224821), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString30() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411224852), _resourceCulture)
    End Function

    Friend Shared Function GetBool2() As Boolean
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224891), _resourceCulture)
        Return CType(objectValue, Boolean)
    End Function

    Friend Shared Function GetImeMode8() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224919), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint9() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411224944), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize24() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225004), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt9() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225036), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString31() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225064), _resourceCulture)
    End Function

    Friend Shared Function GetBool3() As Boolean
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225096), _resourceCulture)
        Return CType(objectValue, Boolean)
    End Function

    Friend Shared Function GetAnchorStyles6() As System.Windows.Forms.AnchorStyles
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225125), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetBool4() As Boolean
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225165), _resourceCulture)
        Return CType(objectValue, Boolean)
    End Function

    Friend Shared Function GetImeMode9() As System.Windows.Forms.ImeMode
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225175), _resourceCulture)
        Return CType(objectValue, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function GetPoint10() As System.Drawing.Point
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225214), _resourceCulture)
        Return CType(objectValue, System.Drawing.Point)
    End Function

    Friend Shared Function GetSize25() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225216), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetInt10() As Integer
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225262), _resourceCulture)
        Return CType(objectValue, Integer)
    End Function

    Friend Shared Function GetString32() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225264), _resourceCulture)
    End Function

    Friend Shared Function GetColor15() As System.Drawing.Color
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225310), _resourceCulture)
        Return CType(objectValue, System.Drawing.Color)
    End Function

    Friend Shared Function GetSize26() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225332), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString33() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225347), _resourceCulture)
    End Function

    Friend Shared Function GetSize272() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225383), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString34() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225418), _resourceCulture)
    End Function

    Friend Shared Function GetSize28() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225449), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString35() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225458), _resourceCulture)
    End Function

    Friend Shared Function GetSize29() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225495), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString36() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225531), _resourceCulture)
    End Function

    Friend Shared Function GetSize30() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411225567), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString37() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411225568), _resourceCulture)
    End Function

    Friend Shared Function GetSize31() As System.Drawing.Size
        Dim objectValue As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411223557), _resourceCulture)
        Return CType(objectValue, System.Drawing.Size)
    End Function

    Friend Shared Function GetString38() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411223599), _resourceCulture)
    End Function

End Class
