Option Strict On
Option Explicit On

Namespace My.Resources

    '<summary>
    '  A strongly-typed resource module, for looking up localized strings, etc.
    '</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("LannoRel.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property strFirstRunBuy() As String
            Get
                Return ResourceManager.GetString("strFirstRunBuy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strBuylyNow_Name() As String
            Get
                Return ResourceManager.GetString("strBuylyNow_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strStandard() As String
            Get
                Return ResourceManager.GetString("strStandard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strStandardRes() As String
            Get
                Return ResourceManager.GetString("strStandardRes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strPerpetual() As String
            Get
                Return ResourceManager.GetString("strPerpetual", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strPerpetualRes() As String
            Get
                Return ResourceManager.GetString("strPerpetualRes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strCorporate() As String
            Get
                Return ResourceManager.GetString("strCorporate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strCorporateRes() As String
            Get
                Return ResourceManager.GetString("strCorporateRes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strUpdateAddress() As String
            Get
                Return ResourceManager.GetString("strUpdateAddress", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
