Option Strict On
Option Explicit On


Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "Fonction de sauvegarde automatique My.Settings"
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

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property affiche_drapeau() As Boolean
            Get
                Return CType(Me("affiche_drapeau"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("affiche_drapeau") = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("server.example"), _
         Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property serveur() As String
            Get
                Return CType(Me("serveur"), String)
            End Get
            Set(ByVal value As String)
                Me("serveur") = value
            End Set
        End Property

        <Global.System.Configuration.DefaultSettingValueAttribute("True"), _
         Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property maj() As Boolean
            Get
                Return CType(Me("maj"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("maj") = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property last_freq() As String
            Get
                Return CType(Me("last_freq"), String)
            End Get
            Set(ByVal value As String)
                Me("last_freq") = value
            End Set
        End Property

        <Global.System.Configuration.DefaultSettingValueAttribute("False"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property ajour() As Boolean
            Get
                Return CType(Me("ajour"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ajour") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.PFrequency_v4T.My.MySettings
            Get
                Return Global.PFrequency_v4T.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
