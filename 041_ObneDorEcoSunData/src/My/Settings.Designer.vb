Namespace My
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbserver.example\SQL;Initial Catalog=Evvolia_demo;Integrated Security=True")>
        Public ReadOnly Property Evvolia_demoConnectionString() As String
            Get
                Return CType(Me("Evvolia_demoConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbserver.example\SQL;Initial Catalog=Evvolia_demo;Persist Security Info=True;User ID=<user>;Password=<password>")>
        Public ReadOnly Property Evvolia_demoConnectionString1() As String
            Get
                Return CType(Me("Evvolia_demoConnectionString1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=devhost.example\SQLEXPRESS;Initial Catalog=Helios001;Persist Security Info=True;User ID=<user>;Password=<password>")>
        Public ReadOnly Property Helios001ConnectionString() As String
            Get
                Return CType(Me("Helios001ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=SAOLEDB.17;Data Source=sqlhost.example;Persist Security Info=True;Password=<password>;User ID=<user>;Initial Catalog=sample_db")>
        Public ReadOnly Property RALRAREXConnectionStringOLEDB() As String
            Get
                Return CType(Me("RALRAREXConnectionStringOLEDB"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("XpoProvider=Ase;Port=5000;Data Source=sqlhost.example;User ID=<user>;Password=<password>;Initial Catalog=sample_db;Persist Security Info=true")>
        Public ReadOnly Property RALRAREXConnectionStringASE() As String
            Get
                Return CType(Me("RALRAREXConnectionStringASE"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("XpoProvider=Asa;Uid=<user>;PWD=<password>;DBF=D:\SUPPORT\RALRAREX\Backup\sample_db.db;Persist Security Info=true")>
        Public ReadOnly Property RALRAREXConnectionStringASA() As String
            Get
                Return CType(Me("RALRAREXConnectionStringASA"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
