Partial Friend NotInheritable Class LocalizedResources

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger1() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247710), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString2() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411247718), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.ContentAlignment.
    '''</summary>
    Friend Shared Function ReadContentAlignment3() As System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247730), _resourceCulture)
        Return CType(obj,System.Drawing.ContentAlignment)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize4() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247765), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString5() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411247807), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean6() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247809), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont7() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247847), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode8() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247881), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint9() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247916), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize10() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247922), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger11() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247956), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString12() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411247994), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean13() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411248028), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont14() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411248034), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode15() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411248068), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint16() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411248107), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize17() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246089), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger18() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246099), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString19() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411246129), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean20() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246171), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont21() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246200), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode22() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246237), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint23() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246243), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize24() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246272), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger25() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246309), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString26() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411246346), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean27() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246383), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont28() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246412), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode29() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246417), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint30() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246455), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize31() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246484), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger32() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246521), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString33() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411246558), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AnchorStyles.
    '''</summary>
    Friend Shared Function ReadAnchorStyles34() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246563), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont35() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246600), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode36() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246615), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint37() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246655), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize38() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246662), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger39() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246701), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString40() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411246708), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.ContentAlignment.
    '''</summary>
    Friend Shared Function ReadContentAlignment41() As System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246723), _resourceCulture)
        Return CType(obj,System.Drawing.ContentAlignment)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AnchorStyles.
    '''</summary>
    Friend Shared Function ReadAnchorStyles42() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246757), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont43() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246770), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode44() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246809), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint45() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246817), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize46() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246856), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger47() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246871), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString48() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411246910), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.ContentAlignment.
    '''</summary>
    Friend Shared Function ReadContentAlignment49() As System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246917), _resourceCulture)
        Return CType(obj,System.Drawing.ContentAlignment)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean50() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246959), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont51() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246990), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode52() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247021), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint53() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247053), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize54() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247084), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger55() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411247091), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString56() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411245074), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont57() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245105), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize58() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245143), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString59() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411245173), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.ContentAlignment.
    '''</summary>
    Friend Shared Function ReadContentAlignment60() As System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245211), _resourceCulture)
        Return CType(obj,System.Drawing.ContentAlignment)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean61() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245236), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AnchorStyles.
    '''</summary>
    Friend Shared Function ReadAnchorStyles62() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245271), _resourceCulture)
        Return CType(obj,System.Windows.Forms.AnchorStyles)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean63() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245300), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode64() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245335), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint65() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245367), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize66() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245398), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger67() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245429), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString68() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411245460), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.ContentAlignment.
    '''</summary>
    Friend Shared Function ReadContentAlignment69() As System.Drawing.ContentAlignment
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245499), _resourceCulture)
        Return CType(obj,System.Drawing.ContentAlignment)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean70() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245525), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont71() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245560), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode72() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245571), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.LinkArea.
    '''</summary>
    Friend Shared Function ReadLinkArea73() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245607), _resourceCulture)
        Return CType(obj,System.Windows.Forms.LinkArea)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint74() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245642), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize75() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245673), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger76() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245680), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString77() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411245719), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean78() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245758), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont79() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245762), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode80() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245802), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.LinkArea.
    '''</summary>
    Friend Shared Function ReadLinkArea81() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245839), _resourceCulture)
        Return CType(obj,System.Windows.Forms.LinkArea)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint82() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245843), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize83() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245879), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger84() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245919), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString85() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411245923), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean86() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245963), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont87() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411245999), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode88() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246007), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.LinkArea.
    '''</summary>
    Friend Shared Function ReadLinkArea89() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246040), _resourceCulture)
        Return CType(obj,System.Windows.Forms.LinkArea)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint90() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411246076), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize91() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244032), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger92() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244072), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString93() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411244108), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean94() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244116), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont95() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244153), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode96() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244166), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.LinkArea.
    '''</summary>
    Friend Shared Function ReadLinkArea97() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244200), _resourceCulture)
        Return CType(obj,System.Windows.Forms.LinkArea)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint98() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244237), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize99() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244246), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger100() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244287), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString101() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411244288), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean102() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244329), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont103() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244365), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode104() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244373), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.LinkArea.
    '''</summary>
    Friend Shared Function ReadLinkArea105() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244414), _resourceCulture)
        Return CType(obj,System.Windows.Forms.LinkArea)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint106() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244418), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize107() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244454), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger108() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244494), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString109() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411244498), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function ReadBoolean110() As Boolean
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244538), _resourceCulture)
        Return CType(obj,Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Font.
    '''</summary>
    Friend Shared Function ReadFont111() As System.Drawing.Font
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244568), _resourceCulture)
        Return CType(obj,System.Drawing.Font)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ReadImeMode112() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244578), _resourceCulture)
        Return CType(obj,System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.LinkArea.
    '''</summary>
    Friend Shared Function ReadLinkArea113() As System.Windows.Forms.LinkArea
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244609), _resourceCulture)
        Return CType(obj,System.Windows.Forms.LinkArea)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function ReadPoint114() As System.Drawing.Point
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244647), _resourceCulture)
        Return CType(obj,System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function ReadSize115() As System.Drawing.Size
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244677), _resourceCulture)
        Return CType(obj,System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function ReadInteger116() As Integer
        Dim obj As Object = ResourceManager.GetObject(StringResolver.ResolveString(1411244719), _resourceCulture)
        Return CType(obj,Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function ReadString117() As String
        Return ResourceManager.GetString(StringResolver.ResolveString(1411244749), _resourceCulture)
    End Function
End Class
