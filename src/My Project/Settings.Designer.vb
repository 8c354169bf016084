Option Strict On
Option Explicit On

Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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

        ''' <summary>
        ''' Mono schreibt Werte, die nie gesetzt wurden (die Standardwerte), leer in user.config, so dass sie beim
        ''' nächsten Start leer wären; darum wird jeder Wert vor dem Speichern gesetzt.
        ''' </summary>
        Public Overrides Sub Save()
            For Each Wert As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                Wert.PropertyValue = Wert.PropertyValue
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Updated() As Boolean
            Get
                Return CType(Me("Updated"), Boolean)
            End Get
            Set
                Me("Updated") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute(".")>
        Public Property xmlPfad() As String
            Get
                Return CType(Me("xmlPfad"), String)
            End Get
            Set
                Me("xmlPfad") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DGVArtikelSpaltenBreite() As String
            Get
                Return CType(Me("DGVArtikelSpaltenBreite"), String)
            End Get
            Set
                Me("DGVArtikelSpaltenBreite") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DGVKundenbestellungenBreite() As String
            Get
                Return CType(Me("DGVKundenbestellungenBreite"), String)
            End Get
            Set
                Me("DGVKundenbestellungenBreite") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DGVSonderpreiseBreite() As String
            Get
                Return CType(Me("DGVSonderpreiseBreite"), String)
            End Get
            Set
                Me("DGVSonderpreiseBreite") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DGVInventurSpaltenBreite() As String
            Get
                Return CType(Me("DGVInventurSpaltenBreite"), String)
            End Get
            Set
                Me("DGVInventurSpaltenBreite") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property PlaySoundEANGefunden() As Boolean
            Get
                Return CType(Me("PlaySoundEANGefunden"), Boolean)
            End Get
            Set
                Me("PlaySoundEANGefunden") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property PlaySoundEANNichtGefunden() As Boolean
            Get
                Return CType(Me("PlaySoundEANNichtGefunden"), Boolean)
            End Get
            Set
                Me("PlaySoundEANNichtGefunden") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Sound1")>
        Public Property SoundEANGefunden() As String
            Get
                Return CType(Me("SoundEANGefunden"), String)
            End Get
            Set
                Me("SoundEANGefunden") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Sound2")>
        Public Property SoundEANNichtGefunden() As String
            Get
                Return CType(Me("SoundEANNichtGefunden"), String)
            End Get
            Set
                Me("SoundEANNichtGefunden") = Value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.MaT.My.MySettings
            Get
                Return Global.MaT.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
