Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RunFirst() As Boolean
            Get
                Return CType(Me(StringResolver.ResolveString(1411232230)),Boolean)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232230)) = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("en-US")>  _
        Public Property Language() As String
            Get
                Return CType(Me(StringResolver.ResolveString(1411232247)),String)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232247)) = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property MainSize() As Global.System.Drawing.Size
            Get
                Return CType(Me(StringResolver.ResolveString(1411232260)),Global.System.Drawing.Size)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232260)) = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property MainLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me(StringResolver.ResolveString(1411232277)),Global.System.Drawing.Point)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232277)) = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property tvMainLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me(StringResolver.ResolveString(1411232294)),Global.System.Drawing.Point)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232294)) = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MissCallPhone() As String
            Get
                Return CType(Me(StringResolver.ResolveString(1411232333)),String)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232333)) = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/gsmcl.asmx")>  _
        Public ReadOnly Property LannoRel_com_jalnoto_gsmcl() As String
            Get
                Return CType(Me(StringResolver.ResolveString(1411232345)),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Installed() As Boolean
            Get
                Return CType(Me(StringResolver.ResolveString(1411232390)),Boolean)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232390)) = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RInstalled() As Boolean
            Get
                Return CType(Me(StringResolver.ResolveString(1411232406)),Boolean)
            End Get
            Set
                Me(StringResolver.ResolveString(1411232406)) = value
            End Set
        End Property
    End Class
End Namespace
