Option Strict On
Option Explicit On


Namespace My
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
	 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Partial Friend NotInheritable Class MySettings
		Inherits Global.System.Configuration.ApplicationSettingsBase
		
		Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
		
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
		
		Public Shared ReadOnly Property [Default]() As MySettings
			Get
				
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
				Return defaultInstance
			End Get
		End Property
		
		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\bin\Debug\Database.md"& _ 
            "b;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")>  _
		Public ReadOnly Property DatabaseConnectionString() As String
			Get
				Return CType(Me("DatabaseConnectionString"),String)
			End Get
		End Property
		
		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("http://ws.retailservice.example/WebService.asmx")>  _
		Public ReadOnly Property sRetailor_nfe_WebService() As String
			Get
				Return CType(Me("sRetailor_nfe_WebService"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("smtp.gmail.com")>  _
		Public ReadOnly Property SmtpHost() As String
			Get
				Return CType(Me("SmtpHost"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("587")>  _
		Public ReadOnly Property SmtpPort() As Integer
			Get
				Return CType(Me("SmtpPort"),Integer)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
		Public ReadOnly Property SmtpSsl() As Boolean
			Get
				Return CType(Me("SmtpSsl"),Boolean)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("pop.gmail.com")>  _
		Public ReadOnly Property PopHost() As String
			Get
				Return CType(Me("PopHost"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("995")>  _
		Public ReadOnly Property PopPort() As Integer
			Get
				Return CType(Me("PopPort"),Integer)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
		Public ReadOnly Property PopSsl() As Boolean
			Get
				Return CType(Me("PopSsl"),Boolean)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/um1.txt")>  _
		Public ReadOnly Property UpdateUrl() As String
			Get
				Return CType(Me("UpdateUrl"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("updates@mailer.example")>  _
		Public ReadOnly Property MailUser() As String
			Get
				Return CType(Me("MailUser"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("<password>")>  _
		Public ReadOnly Property MailPassword() As String
			Get
				Return CType(Me("MailPassword"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("automail@mail.example")>  _
		Public ReadOnly Property RequestMailUser() As String
			Get
				Return CType(Me("RequestMailUser"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("YOUR_SMTP_PASSWORD")>  _
		Public ReadOnly Property RequestMailPassword() As String
			Get
				Return CType(Me("RequestMailPassword"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("importbox@mail.example")>  _
		Public ReadOnly Property ImportMailUser() As String
			Get
				Return CType(Me("ImportMailUser"),String)
			End Get
		End Property

		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("YOUR_MAIL_PASSWORD")>  _
		Public ReadOnly Property ImportMailPassword() As String
			Get
				Return CType(Me("ImportMailPassword"),String)
			End Get
		End Property
	End Class
End Namespace

Namespace My
	
	<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Friend Module MySettingsProperty
		
		<Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
		Friend ReadOnly Property Settings() As Global.sRetailor.My.MySettings
			Get
				Return Global.sRetailor.My.MySettings.Default
			End Get
		End Property
	End Module
End Namespace
