Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("DSN=PracticeDSN;Uid=sa;Pwd=<password>")>  _
        Public Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"),String)
            End Get
            Set
                Me("ConnectionString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TEST")>  _
        Public Property OrganizationKey() As String
            Get
                Return CType(Me("OrganizationKey"),String)
            End Get
            Set
                Me("OrganizationKey") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\ebcustsync_log.txt")>  _
        Public Property LogFileName() As String
            Get
                Return CType(Me("LogFileName"),String)
            End Get
            Set
                Me("LogFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SELECT ltrim(rtrim(Name1)), ltrim(rtrim(ClientID)) + '.' + ltrim(rtrim(Engage"& _ 
            "ment)) FROM CLIENT WHERE ClientID not like 'T%' AND ClientID not like 'P%' AND "& _ 
            "ClientID not like 'R%' AND ClientID not like 'V%' AND Name1 not like 'zz%' AND N"& _ 
            "ame1 not like 'ZZ%' AND ClientID between '100' and '49999.999' UNION SELECT ltrim"& _ 
            "(rtrim(NameSort)), ltrim(rtrim(ClientID)) + '.' + ltrim(rtrim(Engagement)) FROM "& _ 
            "CLIENT WHERE ClientID not like 'T%' AND ClientID not like 'P%' AND ClientID not "& _ 
            "like 'R%' AND ClientID not like 'V%' AND NameSort not like 'zz%' AND NameSort no"& _ 
            "t like 'ZZ%' AND ClientID > '50000' ")>  _
        Public Property DBQuery() As String
            Get
                Return CType(Me("DBQuery"),String)
            End Get
            Set
                Me("DBQuery") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/webservice/service.asmx")>  _
        Public ReadOnly Property EIOBoardCustomerSync_EIOBoardWebService_Service() As String
            Get
                Return CType(Me("EIOBoardCustomerSync_EIOBoardWebService_Service"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("AQIDBAUGBwgJCgsMDQ4PEBESExQVFhcY")>  _
        Public ReadOnly Property EncryptionKey() As String
            Get
                Return CType(Me("EncryptionKey"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property LogToFile() As Boolean
            Get
                Return CType(Me("LogToFile"),Boolean)
            End Get
            Set
                Me("LogToFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DebugMode() As Boolean
            Get
                Return CType(Me("DebugMode"),Boolean)
            End Get
            Set
                Me("DebugMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property SyncInterval() As Long
            Get
                Return CType(Me("SyncInterval"),Long)
            End Get
            Set
                Me("SyncInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1012")>  _
        Public Property OrganizationID() As Long
            Get
                Return CType(Me("OrganizationID"),Long)
            End Get
            Set
                Me("OrganizationID") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.EIOBoardCustomerSync.My.MySettings
            Get
                Return Global.EIOBoardCustomerSync.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
