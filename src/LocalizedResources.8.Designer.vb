Partial Friend NotInheritable Class LocalizedResources

    Friend Shared Function GetBoolValue1() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241302), _resourceCulture)
        Return CBool(obj)
    End Function

    Friend Shared Function GetSizeValue1() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241329), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue1() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241373), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetPointValue1() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241381), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue2() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241423), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue2() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241429), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetStringValue1() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411241471), _resourceCulture)
    End Function

    Friend Shared Function GetPointValue2() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241477), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue3() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241515), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue2() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411241527), _resourceCulture)
    End Function

    Friend Shared Function GetSizeValue4() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241539), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue3() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411241579), _resourceCulture)
    End Function

    Friend Shared Function GetSizeValue5() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241587), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue4() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411241630), _resourceCulture)
    End Function

    Friend Shared Function GetSizeValue6() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241637), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue5() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411241654), _resourceCulture)
    End Function

    Friend Shared Function GetPointValue3() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241667), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetBoolValue2() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241724), _resourceCulture)
        Return CBool(obj)
    End Function

    Friend Shared Function GetSizeValue7() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241755), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetBoolValue3() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241763), _resourceCulture)
        Return CBool(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue1() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241796), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue4() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241832), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue8() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241870), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue3() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241872), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue2() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241910), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue5() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241944), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue9() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411241980), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue4() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239940), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue3() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239976), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue6() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240014), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue10() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240046), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue5() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240050), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue4() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240082), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue7() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240118), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue11() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240148), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue6() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240190), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue5() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240220), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue8() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240253), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue12() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240284), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue7() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240291), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue6() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240322), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue9() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240356), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPaddingValue1() As Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240392), _resourceCulture)
        Return CType(obj, Padding)
    End Function

    Friend Shared Function GetSizeValue13() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240402), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue8() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240442), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue7() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240478), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue10() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240490), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue14() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240496), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue9() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240514), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue8() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240552), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue11() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240564), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue15() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240578), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue10() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240620), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetAnchorStylesValue9() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240634), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue12() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240671), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue16() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240674), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue11() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240709), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetBoolValue4() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240744), _resourceCulture)
        Return CBool(obj)
    End Function

    Friend Shared Function GetKeysValue1() As Keys
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240780), _resourceCulture)
        Return CType(obj, Keys)
    End Function

    Friend Shared Function GetSizeValue17() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240800), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue6() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411240860), _resourceCulture)
    End Function

    Friend Shared Function GetSizeValue18() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240888), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue7() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411240916), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStylesValue10() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411240944), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue13() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238934), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetRichTextBoxScrollBarsValue1() As RichTextBoxScrollBars
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238966), _resourceCulture)
        Return CType(obj, RichTextBoxScrollBars)
    End Function

    Friend Shared Function GetSizeValue19() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238992), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue12() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239028), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetStringValue8() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411239060), _resourceCulture)
    End Function

    Friend Shared Function GetPointValue14() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239096), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetKeysValue2() As Keys
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239125), _resourceCulture)
        Return CType(obj, Keys)
    End Function

    Friend Shared Function GetSizeValue20() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239180), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue9() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411239215), _resourceCulture)
    End Function

    Friend Shared Function GetSizeValue21() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239246), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue10() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411239269), _resourceCulture)
    End Function

    Friend Shared Function GetDockStyleValue1() As DockStyle
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239296), _resourceCulture)
        Return CType(obj, DockStyle)
    End Function

    Friend Shared Function GetPointValue15() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239333), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetBoolValue5() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239370), _resourceCulture)
        Return CBool(obj)
    End Function

    Friend Shared Function GetSizeValue22() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239401), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue13() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239410), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetIntValue14() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239467), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetPointValue16() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239496), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPaddingValue2() As Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239532), _resourceCulture)
        Return CType(obj, Padding)
    End Function

    Friend Shared Function GetSizeValue23() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239537), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue15() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239577), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetStringValue11() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411239613), _resourceCulture)
    End Function

    Friend Shared Function GetPointValue17() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239621), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPointValue18() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239653), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPaddingValue3() As Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239693), _resourceCulture)
        Return CType(obj, Padding)
    End Function

    Friend Shared Function GetSizeValue24() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239706), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue16() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239718), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetStringValue12() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411239758), _resourceCulture)
    End Function

    Friend Shared Function GetPointValue19() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239770), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPaddingValue4() As Padding
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239778), _resourceCulture)
        Return CType(obj, Padding)
    End Function

    Friend Shared Function GetSizeValue25() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239819), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue17() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239831), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetStringValue13() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411239871), _resourceCulture)
    End Function

    Friend Shared Function GetAnchorStylesValue11() As AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239883), _resourceCulture)
        Return CType(obj, AnchorStyles)
    End Function

    Friend Shared Function GetPointValue20() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411239918), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetBoolValue6() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411237903), _resourceCulture)
        Return CBool(obj)
    End Function

    Friend Shared Function GetSizeValue26() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411237927), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetIntValue18() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411237960), _resourceCulture)
        Return CInt(obj)
    End Function

    Friend Shared Function GetPointValue21() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411237993), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPointValue22() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238029), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPointValue23() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238034), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetPointValue24() As Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238070), _resourceCulture)
        Return CType(obj, Point)
    End Function

    Friend Shared Function GetSizeValue27() As Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238103), _resourceCulture)
        Return CType(obj, Size)
    End Function

    Friend Shared Function GetStringValue14() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411238129), _resourceCulture)
    End Function

    Friend Shared Function GetBitmapValue1() As Bitmap
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238163), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Shared Function GetColorValue1() As Color
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411238222), _resourceCulture)
        Return CType(obj, Color)
    End Function
End Class
