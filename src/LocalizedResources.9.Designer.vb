Option Strict On
Option Explicit On

Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function GetInteger01() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411236806), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetPoint02() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411236841), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetAnchorStyles03() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136524), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetBoolean04() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136534), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetDockStyle05() As System.Windows.Forms.DockStyle
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136570), _resourceCulture)
        Return CType(obj,System.Windows.Forms.DockStyle)
    End Function

    Friend Shared Function GetPoint06() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136578), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetPadding07() As System.Windows.Forms.Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136614), _resourceCulture)
        Return CType(obj,System.Windows.Forms.Padding)
    End Function

    Friend Shared Function GetPadding08() As System.Windows.Forms.Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136648), _resourceCulture)
        Return CType(obj,System.Windows.Forms.Padding)
    End Function

    Friend Shared Function GetSize09() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136685), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger10() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136693), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetPoint11() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136729), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetAnchorStyles12() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136761), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetBoolean13() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136772), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetDockStyle14() As System.Windows.Forms.DockStyle
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136813), _resourceCulture)
        Return CType(obj,System.Windows.Forms.DockStyle)
    End Function

    Friend Shared Function GetPoint15() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136830), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetPadding16() As System.Windows.Forms.Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136839), _resourceCulture)
        Return CType(obj,System.Windows.Forms.Padding)
    End Function

    Friend Shared Function GetPadding17() As System.Windows.Forms.Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136850), _resourceCulture)
        Return CType(obj,System.Windows.Forms.Padding)
    End Function

    Friend Shared Function GetSize18() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136888), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger19() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136901), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetPoint20() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136914), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetAnchorStyles21() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136951), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetBoolean22() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136988), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetDockStyle23() As System.Windows.Forms.DockStyle
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136999), _resourceCulture)
        Return CType(obj,System.Windows.Forms.DockStyle)
    End Function

    Friend Shared Function GetPoint24() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137010), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetPadding25() As System.Windows.Forms.Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137045), _resourceCulture)
        Return CType(obj,System.Windows.Forms.Padding)
    End Function

    Friend Shared Function GetPadding26() As System.Windows.Forms.Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137058), _resourceCulture)
        Return CType(obj,System.Windows.Forms.Padding)
    End Function

    Friend Shared Function GetSize27() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137098), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger28() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137105), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetPoint29() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137144), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetAnchorStyles30() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137183), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetFont312() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137195), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    Friend Shared Function GetInteger32() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137205), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetPoint332() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137245), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetBoolean34() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137259), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetInteger35() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137288), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetSize36() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137320), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger37() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137338), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetAnchorStyles38() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137344), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint39() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137379), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetInteger40() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137436), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetSize41() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137464), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger42() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137497), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString43() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411217180), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles44() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411137530), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint45() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135509), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetBoolean46() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135542), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetScrollBars47() As System.Windows.Forms.ScrollBars
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135570), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ScrollBars)
    End Function

    Friend Shared Function GetSize48() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135625), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger49() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135662), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString50() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411217074), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles51() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135691), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetBoolean52() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135719), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetPoint532() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135746), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetInteger54() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135800), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetSize55() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135825), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger56() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135859), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString57() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411216949), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles58() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135913), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint59() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135948), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetSize60() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135981), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger61() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411135990), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetAnchorStyles62() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136023), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint63() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136061), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetInteger64() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136069), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetSize65() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136108), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger66() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136120), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString67() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411216296), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles68() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136128), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint69() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136170), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetBoolean70() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136206), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetScrollBars71() As System.Windows.Forms.ScrollBars
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136237), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ScrollBars)
    End Function

    Friend Shared Function GetSize72() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136243), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger73() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136283), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString74() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411216246), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles752() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136319), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint76() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136325), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetSize77() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136365), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger78() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136377), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString79() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411216177), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles80() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136385), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint81() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136427), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetInteger82() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136463), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetSize83() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136466), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger84() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411136506), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString85() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411214593), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles86() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134494), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint87() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134501), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetSize88() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134514), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger89() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134559), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetAnchorStyles90() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134564), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint91() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134603), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetSize92() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134632), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger93() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134669), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetAnchorStyles94() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134674), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint95() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134714), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetBoolean96() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134748), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    Friend Shared Function GetScrollBars97() As System.Windows.Forms.ScrollBars
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134753), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ScrollBars)
    End Function

    Friend Shared Function GetSize98() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134789), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger99() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134803), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString100() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411218099), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles101() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134837), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint102() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134850), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    Friend Shared Function GetInteger103() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134885), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetSize104() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134927), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    Friend Shared Function GetInteger105() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134938), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    Friend Shared Function GetString106() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411216321), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStyles107() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134973), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    Friend Shared Function GetPoint108() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411134987), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function
End Class
