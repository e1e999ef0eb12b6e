Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "18.7.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "Funcionalidad de autoguardar de My.Settings"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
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

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Lenguaje() As Integer
            Get
                Return CType(Me("Lenguaje"), Integer)
            End Get
            Set(value As Integer)
                Me("Lenguaje") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\BD\Coleccion MINERALES.accdb")> _
        Public Property CfgRutaBD() As String
            Get
                Return CType(Me("CfgRutaBD"), String)
            End Get
            Set(value As String)
                Me("CfgRutaBD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\MIN")> _
        Public Property CfgRutaFOTOS() As String
            Get
                Return CType(Me("CfgRutaFOTOS"), String)
            End Get
            Set(value As String)
                Me("CfgRutaFOTOS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\YAC")> _
        Public Property CfgRutaYAC() As String
            Get
                Return CType(Me("CfgRutaYAC"), String)
            End Get
            Set(value As String)
                Me("CfgRutaYAC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\SAL")> _
        Public Property CfgRutaSAL() As String
            Get
                Return CType(Me("CfgRutaSAL"), String)
            End Get
            Set(value As String)
                Me("CfgRutaSAL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\PDF")> _
        Public Property CfgRutaPDF() As String
            Get
                Return CType(Me("CfgRutaPDF"), String)
            End Get
            Set(value As String)
                Me("CfgRutaPDF") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("€")> _
        Public Property CfgMoneda() As String
            Get
                Return CType(Me("CfgMoneda"), String)
            End Get
            Set(value As String)
                Me("CfgMoneda") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property Cfgnumfilas() As Integer
            Get
                Return CType(Me("Cfgnumfilas"), Integer)
            End Get
            Set(value As Integer)
                Me("Cfgnumfilas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property Cfgnumcols() As Integer
            Get
                Return CType(Me("Cfgnumcols"), Integer)
            End Get
            Set(value As Integer)
                Me("Cfgnumcols") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property Cfgseparacion() As Integer
            Get
                Return CType(Me("Cfgseparacion"), Integer)
            End Get
            Set(value As Integer)
                Me("Cfgseparacion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("60")> _
        Public Property CfgAltoTexto() As Integer
            Get
                Return CType(Me("CfgAltoTexto"), Integer)
            End Get
            Set(value As Integer)
                Me("CfgAltoTexto") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CfgOrdenDES() As Boolean
            Get
                Return CType(Me("CfgOrdenDES"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CfgOrdenDES") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Regular")> _
        Public Property CfgUserFontStyle() As String
            Get
                Return CType(Me("CfgUserFontStyle"), String)
            End Get
            Set(value As String)
                Me("CfgUserFontStyle") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""|DataDirectory|\bin\Debug\Colecci" & _
            "on MINERALES.accdb""")> _
        Public ReadOnly Property Coleccion_MINERALESConnectionString() As String
            Get
                Return CType(Me("Coleccion_MINERALESConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""|DataDirectory|\Coleccion MINERALE" & _
            "S.accdb""")> _
        Public ReadOnly Property Coleccion_MINERALESConnectionString1() As String
            Get
                Return CType(Me("Coleccion_MINERALESConnectionString1"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CfgImprimeFecha() As Boolean
            Get
                Return CType(Me("CfgImprimeFecha"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CfgImprimeFecha") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\TAGS\etiqueta 70X55.png")> _
        Public Property CfgTag1() As String
            Get
                Return CType(Me("CfgTag1"), String)
            End Get
            Set(value As String)
                Me("CfgTag1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\TAGS\etiqueta 55X35.png")> _
        Public Property CfgTag2() As String
            Get
                Return CType(Me("CfgTag2"), String)
            End Get
            Set(value As String)
                Me("CfgTag2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\TAGS\etiqueta 50X30.png")> _
        Public Property CfgTag3() As String
            Get
                Return CType(Me("CfgTag3"), String)
            End Get
            Set(value As String)
                Me("CfgTag3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("\TAGS\etiqueta 40x30.png")> _
        Public Property CfgTag4() As String
            Get
                Return CType(Me("CfgTag4"), String)
            End Get
            Set(value As String)
                Me("CfgTag4") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.AgMiner.My.MySettings
            Get
                Return Global.AgMiner.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
