Option Strict On
Option Explicit On

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend NotInheritable Class LocalizedStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResolver.ResolveString(1411204695), GetType(LocalizedStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    '''<summary>
    '''  Returns the culture used for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    Friend Shared Function ResourceText001() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212952), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText002() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411198688), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText003() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411199908), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText004() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213112), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText005() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212906), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText006() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411198721), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText007() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212970), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText008() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411198659), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText009() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211382), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText010() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411196996), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText011() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211538), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText012() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411202128), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText013() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211311), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText014() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211504), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText015() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213225), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText016() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187153), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText017() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213095), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText018() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213205), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText019() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213254), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText020() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212987), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText021() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212886), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText022() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211484), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText023() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211788), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText024() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411201371), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText025() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211488), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText026() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411198621), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText027() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213282), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText028() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213192), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText029() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212415), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText030() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411202087), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText031() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212920), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText032() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211778), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText033() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211181), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText034() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213179), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText035() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213006), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText036() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411208499), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText037() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411208483), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText038() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212461), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText039() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187144), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText040() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212403), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText041() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212557), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText042() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411202057), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText043() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411202076), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText044() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411202621), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText045() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411201482), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText046() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411201650), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText047() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211107), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText048() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211141), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText049() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211168), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText050() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411209606), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText051() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411186860), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText052() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212866), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText053() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411199191), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText054() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411199210), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText055() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411199685), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText056() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411208492), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText057() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411191311), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText058() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411189658), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText059() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411189685), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText060() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411188034), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText061() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411188201), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText062() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411188220), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText063() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411200354), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText064() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411188286), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText065() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411188301), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText066() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411134360), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText067() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411186759), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText068() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411186778), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText069() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411186793), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText070() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411186841), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText071() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411134383), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText072() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411208911), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText073() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206003), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText074() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411196134), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText075() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206022), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText076() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206037), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText077() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206056), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText078() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206079), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText079() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206066), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText080() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206081), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText081() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411206100), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText082() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204156), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText083() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212273), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText084() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210244), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText085() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210319), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText086() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411134370), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText087() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204516), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText088() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204961), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText089() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204980), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText090() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411205003), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText091() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411205022), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText092() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411205037), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText093() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411205024), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText094() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212050), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText095() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212065), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText096() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210307), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText097() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411208562), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText098() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211126), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText099() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411209371), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText100() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411191248), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText101() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211116), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText102() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210346), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText103() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210366), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText104() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211026), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText105() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210522), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText106() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210394), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText107() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210423), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText108() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210437), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText109() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210473), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText110() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411134385), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText111() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210459), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText112() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210482), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText113() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211191), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText114() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411186996), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText115() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187018), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText116() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411208473), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText117() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187032), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText118() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187054), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText119() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187068), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText120() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187058), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText121() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187072), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText122() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187094), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText123() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187108), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText124() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187130), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText125() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213069), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText126() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213033), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText127() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212124), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText128() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213055), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText129() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411209855), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText130() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411209833), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText131() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213059), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText132() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213073), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText133() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411190857), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText134() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411190871), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText135() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204480), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText136() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204502), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText137() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211046), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText138() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212258), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText139() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411204142), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText140() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210296), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText141() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210495), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText142() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210267), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText143() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212115), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText144() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411210327), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText145() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213159), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText146() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411198605), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText147() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211279), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText148() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211294), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText149() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213165), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText150() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411212441), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText151() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213270), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText152() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411213238), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText153() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411211545), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText154() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411187138), resourceCulture)
    End Function
    
    Friend Shared Function ResourceText155() As String
        Return GetResourceManager().GetString(StringResolver.ResolveString(1411199297), resourceCulture)
    End Function
End Class
