Option Strict Off
Option Explicit On

Imports System

Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function LoadFlag1() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244759), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadFont1() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244795), _resourceCulture)
        Return CType(obj, System.Drawing.Font)
    End Function

    Friend Shared Function LoadImeMode1() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244803), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LoadLinkArea1() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244836), _resourceCulture)
        Return CType(obj, System.Windows.Forms.LinkArea)
    End Function

    Friend Shared Function LoadPoint1() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244872), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize1() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244908), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger1() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244916), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadText1() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411244952), _resourceCulture)
    End Function

    Friend Shared Function LoadFlag2() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244960), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadFont2() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244996), _resourceCulture)
        Return CType(obj, System.Drawing.Font)
    End Function

    Friend Shared Function LoadImeMode2() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245036), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LoadLinkArea2() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245041), _resourceCulture)
        Return CType(obj, System.Windows.Forms.LinkArea)
    End Function

    Friend Shared Function LoadPoint2() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243029), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize2() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243065), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger2() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243073), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadText2() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411243109), _resourceCulture)
    End Function

    Friend Shared Function LoadFlag3() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243149), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadImeMode3() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243157), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LoadPoint3() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243170), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize3() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243210), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger3() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243222), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadText3() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411243262), _resourceCulture)
    End Function

    Friend Shared Function LoadFlag4() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243274), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadImeMode4() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243282), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LoadPoint4() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243323), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize4() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243331), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger4() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243375), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadText4() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411243383), _resourceCulture)
    End Function

    Friend Shared Function LoadFlag5() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243395), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadImeMode5() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243435), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LoadPoint5() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243440), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize5() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243480), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger5() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243492), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadText5() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411243532), _resourceCulture)
    End Function

    Friend Shared Function LoadAnchorStyles1() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243544), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadFlag6() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243558), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadFlag7() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243598), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadImeMode6() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243607), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    Friend Shared Function LoadPoint6() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243644), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize6() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243652), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger6() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243664), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadText6() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411243704), _resourceCulture)
    End Function

    Friend Shared Function LoadPoint7() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243716), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize7() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243758), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger7() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243764), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadFlag8() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243806), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadPoint8() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243809), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize8() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243846), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger8() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243883), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadPoint9() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243912), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize9() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243920), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger9() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243964), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadFlag9() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411243972), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadPoint10() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244013), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadSize10() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241997), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger10() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242001), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles2() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242033), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint11() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242072), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag10() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242109), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize11() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242137), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger11() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242150), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles3() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242187), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint12() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242192), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag11() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242235), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize12() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242261), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger12() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242272), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles4() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242315), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint13() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242321), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag12() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242361), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize13() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242392), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger13() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242404), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles5() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242444), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint14() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242459), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag13() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242464), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize14() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242496), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger14() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242541), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles6() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242554), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint15() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242561), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag14() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242606), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize15() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242638), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger15() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242651), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles7() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242656), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint16() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242696), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag15() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242706), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize16() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242767), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger16() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242773), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles8() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242815), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint17() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242821), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag16() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242861), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize17() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242892), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger17() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242904), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles9() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242912), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint18() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242952), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag17() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411242962), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize18() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240975), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger18() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240981), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles10() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241023), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint19() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241030), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag18() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241067), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize19() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241095), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger19() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241132), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles11() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241137), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint20() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241181), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function LoadFlag19() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241195), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function LoadSize20() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241224), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    Friend Shared Function LoadInteger20() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241242), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function LoadAnchorStyles12() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241248), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function LoadPoint21() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241294), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function
End Class
