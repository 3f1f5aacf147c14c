Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function SizeResource012() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223601), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource01() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223643), _resourceCulture)
    End Function

    Friend Shared Function SizeResource02() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223677), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource02() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223681), _resourceCulture)
    End Function

    Friend Shared Function SizeResource03() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223717), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource03() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223752), _resourceCulture)
    End Function

    Friend Shared Function SizeResource04() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223791), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource04() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223792), _resourceCulture)
    End Function

    Friend Shared Function SizeResource05() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223829), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource05() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223864), _resourceCulture)
    End Function

    Friend Shared Function SizeResource062() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223903), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource06() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223910), _resourceCulture)
    End Function

    Friend Shared Function SizeResource072() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223945), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource07() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223954), _resourceCulture)
    End Function

    Friend Shared Function SizeResource082() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223991), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource08() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224024), _resourceCulture)
    End Function

    Friend Shared Function SizeResource092() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224061), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource09() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224065), _resourceCulture)
    End Function

    Friend Shared Function SizeResource102() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224101), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource10() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224142), _resourceCulture)
    End Function

    Friend Shared Function SizeResource112() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224147), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource11() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224183), _resourceCulture)
    End Function

    Friend Shared Function SizeResource122() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224219), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource12() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224253), _resourceCulture)
    End Function

    Friend Shared Function SizeResource132() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224263), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource13() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224299), _resourceCulture)
    End Function

    Friend Shared Function SizeResource142() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224335), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource14() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224339), _resourceCulture)
    End Function

    Friend Shared Function SizeResource152() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224375), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource15() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224405), _resourceCulture)
    End Function

    Friend Shared Function SizeResource162() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224443), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource16() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224450), _resourceCulture)
    End Function

    Friend Shared Function SizeResource172() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224485), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource17() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224498), _resourceCulture)
    End Function

    Friend Shared Function SizeResource182() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411224539), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource18() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411224546), _resourceCulture)
    End Function

    Friend Shared Function SizeResource192() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222533), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource19() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222575), _resourceCulture)
    End Function

    Friend Shared Function SizeResource202() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222577), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource20() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222616), _resourceCulture)
    End Function

    Friend Shared Function SizeResource212() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222627), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource21() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222663), _resourceCulture)
    End Function

    Friend Shared Function SizeResource222() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222699), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource22() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222732), _resourceCulture)
    End Function

    Friend Shared Function SizeResource232() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222737), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource23() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222774), _resourceCulture)
    End Function

    Friend Shared Function SizeResource242() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222807), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource24() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222837), _resourceCulture)
    End Function

    Friend Shared Function SizeResource252() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222875), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource25() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222910), _resourceCulture)
    End Function

    Friend Shared Function SizeResource262() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222941), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource26() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222944), _resourceCulture)
    End Function

    Friend Shared Function SizeResource272() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222983), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource27() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223012), _resourceCulture)
    End Function

    Friend Shared Function SizeResource282() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223045), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource28() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223077), _resourceCulture)
    End Function

    Friend Shared Function SizeResource292() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223109), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource29() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223147), _resourceCulture)
    End Function

    Friend Shared Function SizeResource302() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223177), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource30() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223208), _resourceCulture)
    End Function

    Friend Shared Function SizeResource312() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223243), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource31() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223279), _resourceCulture)
    End Function

    Friend Shared Function SizeResource322() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223283), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource32() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223313), _resourceCulture)
    End Function

    Friend Shared Function SizeResource332() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223351), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource33() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223382), _resourceCulture)
    End Function

    Friend Shared Function SizeResource342() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223409), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource34() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223441), _resourceCulture)
    End Function

    Friend Shared Function SizeResource352() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223473), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource35() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411223510), _resourceCulture)
    End Function

    Friend Shared Function SizeResource362() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411223543), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource36() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221524), _resourceCulture)
    End Function

    Friend Shared Function SizeResource372() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221557), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource37() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221588), _resourceCulture)
    End Function

    Friend Shared Function SizeResource38() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221623), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource38() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221649), _resourceCulture)
    End Function

    Friend Shared Function SizeResource39() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221683), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource39() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221715), _resourceCulture)
    End Function

    Friend Shared Function SizeResource40() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221747), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource40() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221804), _resourceCulture)
    End Function

    Friend Shared Function SizeResource41() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221833), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource41() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221871), _resourceCulture)
    End Function

    Friend Shared Function SizeResource42() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221901), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource42() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221933), _resourceCulture)
    End Function

    Friend Shared Function SizeResource43() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221965), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource012() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221973), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource44() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222005), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource022() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222019), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource45() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222049), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource032() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222092), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource46() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222099), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource04() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222143), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource47() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222147), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource05() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222191), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource48() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222195), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource06() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222232), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource49() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222265), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource07() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222276), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource50() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222315), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource08() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222320), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource51() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222353), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource09() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222370), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource52() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222407), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function PointResource10() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222418), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource53() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411222449), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource43() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411222501), _resourceCulture)
    End Function

    Friend Shared Function SizeResource54() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220505), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource44() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411220559), _resourceCulture)
    End Function

    Friend Shared Function KeysResource01() As Keys
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220605), _resourceCulture)
        Return CType(obj, Keys)
    End Function

    Friend Shared Function SizeResource55() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220624), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource45() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411220687), _resourceCulture)
    End Function

    Friend Shared Function SizeResource56() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220714), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource46() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411220766), _resourceCulture)
    End Function

    Friend Shared Function SizeResource57() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220786), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource47() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411220842), _resourceCulture)
    End Function

    Friend Shared Function SizeResource58() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220866), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource48() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411220926), _resourceCulture)
    End Function

    Friend Shared Function SizeResource59() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411220954), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource49() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411220997), _resourceCulture)
    End Function

    Friend Shared Function SizeResource60() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221044), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource50() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221102), _resourceCulture)
    End Function

    Friend Shared Function SizeResource61() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221120), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource51() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221155), _resourceCulture)
    End Function

    Friend Shared Function SizeResource62() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221186), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource52() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221240), _resourceCulture)
    End Function

    Friend Shared Function SizeResource63() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221270), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource53() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221297), _resourceCulture)
    End Function

    Friend Shared Function SizeResource64() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221328), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource54() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411221363), _resourceCulture)
    End Function

    Friend Shared Function ImageListStreamerResource01() As ImageListStreamer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411217395), _resourceCulture)
        Return CType(obj, ImageListStreamer)
    End Function

    Friend Shared Function PointResource11() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221394), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function ImageListStreamerResource02() As ImageListStreamer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411218475), _resourceCulture)
        Return CType(obj, ImageListStreamer)
    End Function

    Friend Shared Function PointResource12() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221426), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function SizeResource65() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411221484), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource55() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411219458), _resourceCulture)
    End Function

    Friend Shared Function SizeResource66() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411219504), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function StringResource56() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411219566), _resourceCulture)
    End Function

End Class
