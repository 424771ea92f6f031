Option Strict On
Option Explicit On

Namespace My

    'REMARQUE : ce fichier est généré à partir de Settings.settings.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblPathMDB() As String
            Get
                Return CType(Me("lblPathMDB"), String)
            End Get
            Set(ByVal value As String)
                Me("lblPathMDB") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblPathMDBDefault() As String
            Get
                Return CType(Me("lblPathMDBDefault"), String)
            End Get
            Set(ByVal value As String)
                Me("lblPathMDBDefault") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblPathMdbBackupDefaut() As String
            Get
                Return CType(Me("lblPathMdbBackupDefaut"), String)
            End Get
            Set(ByVal value As String)
                Me("lblPathMdbBackupDefaut") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblCodeDossier() As String
            Get
                Return CType(Me("lblCodeDossier"), String)
            End Get
            Set(ByVal value As String)
                Me("lblCodeDossier") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblRaisonDossier() As String
            Get
                Return CType(Me("lblRaisonDossier"), String)
            End Get
            Set(ByVal value As String)
                Me("lblRaisonDossier") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblExercice_En_Cours() As String
            Get
                Return CType(Me("lblExercice_En_Cours"), String)
            End Get
            Set(ByVal value As String)
                Me("lblExercice_En_Cours") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblEMPType() As String
            Get
                Return CType(Me("lblEMPType"), String)
            End Get
            Set(ByVal value As String)
                Me("lblEMPType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblSUSType() As String
            Get
                Return CType(Me("lblSUSType"), String)
            End Get
            Set(ByVal value As String)
                Me("lblSUSType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lblSeparateurDecimal() As String
            Get
                Return CType(Me("lblSeparateurDecimal"), String)
            End Get
            Set(ByVal value As String)
                Me("lblSeparateurDecimal") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property NePlusAfficherExcuse() As Boolean
            Get
                Return CType(Me("NePlusAfficherExcuse"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("NePlusAfficherExcuse") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Control")> _
        Public Property ColButtBackDefault() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColButtBackDefault"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ColButtBackDefault") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ControlText")> _
        Public Property ColButtForeDefault() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColButtForeDefault"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ColButtForeDefault") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("SteelBlue")> _
        Public Property ColButtBackMove() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColButtBackMove"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ColButtBackMove") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property ColButtForeMove() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColButtForeMove"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ColButtForeMove") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.BrileVan.My.MySettings
            Get
                Return Global.BrileVan.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
