Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function GetFlag1() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219588), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function GetImeMode22() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219602), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint32() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219641), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize42() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219655), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt52() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219665), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString62() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411219711), _resourceCulture)
    End Function

    Friend Shared Function GetFont7() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219721), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode82() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219738), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint92() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219744), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize102() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219785), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt11() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219802), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString122() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411219811), _resourceCulture)
    End Function

    Friend Shared Function GetContentAlignment13() As ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219852), _resourceCulture)
        Return CType(obj, ContentAlignment)
    End Function

    Friend Shared Function GetFont14() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219860), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode15() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219873), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint16() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219919), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize172() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219924), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt18() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219937), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetFont19() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219982), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode20() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411219995), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint21() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220001), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize222() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220046), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt23() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220059), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetFont24() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220064), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode25() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220109), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint26() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220123), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize273() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220128), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt28() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220173), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString292() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411220186), _resourceCulture)
    End Function

    Friend Shared Function GetContentAlignment30() As ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220199), _resourceCulture)
        Return CType(obj, ContentAlignment)
    End Function

    Friend Shared Function GetFont31() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220239), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode32() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220248), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint33() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220262), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize34() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220303), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt35() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220312), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetFont36() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220321), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode37() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220338), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint38() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220376), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize39() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220385), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt40() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220402), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString41() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411220443), _resourceCulture)
    End Function

    Friend Shared Function GetContentAlignment42() As ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411220452), _resourceCulture)
        Return CType(obj, ContentAlignment)
    End Function

    Friend Shared Function GetAnchorStyles43() As AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251212), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetFlag44() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251224), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function GetImeMode45() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251238), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint46() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251277), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize47() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251291), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt48() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251301), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString49() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411251315), _resourceCulture)
    End Function

    Friend Shared Function GetContentAlignment50() As ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251357), _resourceCulture)
        Return CType(obj, ContentAlignment)
    End Function

    Friend Shared Function GetFont51() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251370), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode52() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251383), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint53() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251421), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize54() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251434), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt55() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251447), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetFont56() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251484), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode57() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251497), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint58() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251511), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize59() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251548), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt60() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251561), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString61() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411251574), _resourceCulture)
    End Function

    Friend Shared Function GetContentAlignment62() As ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251587), _resourceCulture)
        Return CType(obj, ContentAlignment)
    End Function

    Friend Shared Function GetFont63() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251627), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode64() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251636), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint65() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251650), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize66() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251691), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt67() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251700), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetFont68() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251741), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode69() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251758), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint70() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251764), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize71() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251805), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt72() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251822), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString73() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411251831), _resourceCulture)
    End Function

    Friend Shared Function GetContentAlignment74() As ContentAlignment
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251840), _resourceCulture)
        Return CType(obj, ContentAlignment)
    End Function

    Friend Shared Function GetAnchorStyles75() As AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251880), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetFont76() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251895), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode77() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251904), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint78() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251950), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize79() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251959), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt80() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411251968), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString81() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411252009), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles82() As AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252026), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetFont83() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252033), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode84() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252050), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint85() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252088), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize86() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252097), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt87() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252114), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString88() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411252155), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles89() As AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252164), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetFont90() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252179), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode91() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411252220), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint922() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250186), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize93() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250195), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt94() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250236), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString95() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250245), _resourceCulture)
    End Function

    Friend Shared Function GetFlag96() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250262), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function GetFont97() As Font
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250300), _resourceCulture)
        Return CType(obj, Font)
    End Function

    Friend Shared Function GetImeMode98() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250318), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint99() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250325), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize100() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250339), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt101() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250381), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString102() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250395), _resourceCulture)
    End Function

    Friend Shared Function GetFlag103() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250405), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function GetImeMode104() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250419), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint105() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250462), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize106() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250468), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt107() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250486), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString108() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250524), _resourceCulture)
    End Function

    Friend Shared Function GetFlag109() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250542), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    Friend Shared Function GetImeMode110() As ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250548), _resourceCulture)
        Return CType(obj, ImeMode)
    End Function

    Friend Shared Function GetPoint111() As Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250563), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSize112() As Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250601), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetInt113() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411250619), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    Friend Shared Function GetString114() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411250625), _resourceCulture)
    End Function

End Class
