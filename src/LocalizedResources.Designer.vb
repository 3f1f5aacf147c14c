'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
Partial Friend NotInheritable Class LocalizedResources

    Private Shared _resourceManager As Global.System.Resources.ResourceManager

    Private Shared _resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    Friend Shared Function ResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(_resourceManager, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResolver.ResolveString(1411232417), GetType(LocalizedResources).Assembly)
            _resourceManager = temp
        End If
        Return _resourceManager
    End Function

    '''<summary>
    '''  Returns the culture used for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Function Culture() As Global.System.Globalization.CultureInfo
        Return _resourceCulture
    End Function

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        _resourceCulture = value
    End Sub

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource01() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232478), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource01() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411232504), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource022() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232538), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource02() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411232567), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource032() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232592), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource03() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411232653), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ImeModeResource01() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232686), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function PointResource01() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232717), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource042() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232723), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function IntResource01() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411232757), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource04() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230747), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource01() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230781), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource052() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230808), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource05() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230820), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource06() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230832), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource02() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230869), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource06() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230924), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource07() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230932), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource03() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230972), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource07() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230994), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource08() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231025), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource04() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231060), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource08() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231112), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource09() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231149), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource05() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231158), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource09() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231211), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource10() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231245), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource11() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231255), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource06() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231286), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource10() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231333), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource12() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231369), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource07() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231405), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource11() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231425), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource13() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231466), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource08() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231503), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource12() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231520), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource14() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231562), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource09() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231596), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource13() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231617), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource15() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411231659), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource10() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231693), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource14() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411231712), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource16() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229700), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource11() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229736), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource15() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229790), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource17() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229821), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource12() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229824), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource16() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229876), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource18() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229913), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource13() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229922), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource17() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229968), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource19() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230007), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource14() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230042), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource18() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230092), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource20() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230103), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource15() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230142), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource19() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230162), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource21() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230199), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource16() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230232), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource20() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230284), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource22() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230289), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource17() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230330), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource21() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230377), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource23() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230413), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource18() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230417), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource22() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230469), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource24() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230510), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource19() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230515), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource23() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230566), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource25() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230602), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource20() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230638), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource24() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411230659), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource26() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411230693), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource21() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228687), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource25() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228706), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource27() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228742), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AnchorStyles.
    '''</summary>
    Friend Shared Function AnchorStylesResource01() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228778), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ImeModeResource02() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228806), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function PointResource02() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228861), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource26() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228891), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function IntResource02() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228917), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource28() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228947), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource29() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411187378), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource22() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229005), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource27() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229028), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource30() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229068), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource31() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229076), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource23() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229109), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource28() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229167), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource32() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229174), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource33() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229209), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource24() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229241), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource29() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229267), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource34() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229306), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource25() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229341), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource30() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229365), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource35() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229378), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource26() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229419), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource31() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229469), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource36() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229476), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource27() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229519), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource32() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229541), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource37() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229552), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource28() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229599), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource33() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229616), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource38() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411229658), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AnchorStyles.
    '''</summary>
    Friend Shared Function AnchorStylesResource02() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411229692), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AutoSizeMode.
    '''</summary>
    Friend Shared Function AutoSizeModeResource01() As System.Windows.Forms.AutoSizeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227651), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AutoSizeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Boolean.
    '''</summary>
    Friend Shared Function BoolResource01() As Boolean
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227708), _resourceCulture)
        Return CType(obj, Boolean)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.ImeMode.
    '''</summary>
    Friend Shared Function ImeModeResource03() As System.Windows.Forms.ImeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227714), _resourceCulture)
        Return CType(obj, System.Windows.Forms.ImeMode)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Point.
    '''</summary>
    Friend Shared Function PointResource03() As System.Drawing.Point
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227744), _resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource34() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227777), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Int32.
    '''</summary>
    Friend Shared Function IntResource03() As Integer
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227818), _resourceCulture)
        Return CType(obj, Integer)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource39() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227851), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource40() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411187655), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource29() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227884), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource35() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227911), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource41() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411227951), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource30() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411227959), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource36() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228011), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource42() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228044), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Color.
    '''</summary>
    Friend Shared Function ColorResource31() As System.Drawing.Color
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228049), _resourceCulture)
        Return CType(obj, System.Drawing.Color)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Size.
    '''</summary>
    Friend Shared Function SizeResource37() As System.Drawing.Size
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228101), _resourceCulture)
        Return CType(obj, System.Drawing.Size)
    End Function

    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared Function TextResource43() As String
        Return ResourceManager().GetString(StringResolver.ResolveString(1411228142), _resourceCulture)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AnchorStyles.
    '''</summary>
    Friend Shared Function AnchorStylesResource03() As System.Windows.Forms.AnchorStyles
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228147), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AnchorStyles)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Windows.Forms.AutoSizeMode.
    '''</summary>
    Friend Shared Function AutoSizeModeResource02() As System.Windows.Forms.AutoSizeMode
        Dim obj As Object = ResourceManager().GetObject(StringResolver.ResolveString(1411228187), _resourceCulture)
        Return CType(obj, System.Windows.Forms.AutoSizeMode)
    End Function
End Class
