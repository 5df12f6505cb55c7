Namespace My

    ' The user-scoped settings that Main_Frm reads and writes, with their defaults.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\")> _
        Public Property cnf_ChoiceRepSav() As String
            Get
                Return CType(Me("cnf_ChoiceRepSav"), String)
            End Get
            Set(value As String)
                Me("cnf_ChoiceRepSav") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property val_ChoiceLangue() As Integer
            Get
                Return CType(Me("val_ChoiceLangue"), Integer)
            End Get
            Set(value As Integer)
                Me("val_ChoiceLangue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property val_NumSongSave() As Integer
            Get
                Return CType(Me("val_NumSongSave"), Integer)
            End Get
            Set(value As Integer)
                Me("val_NumSongSave") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("96")> _
        Public Property val_Play_Btn() As Integer
            Get
                Return CType(Me("val_Play_Btn"), Integer)
            End Get
            Set(value As Integer)
                Me("val_Play_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("110")> _
        Public Property val_Stop_Btn() As Integer
            Get
                Return CType(Me("val_Stop_Btn"), Integer)
            End Get
            Set(value As Integer)
                Me("val_Stop_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("97")> _
        Public Property val_Retour_Btn() As Integer
            Get
                Return CType(Me("val_Retour_Btn"), Integer)
            End Get
            Set(value As Integer)
                Me("val_Retour_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("98")> _
        Public Property val_Suivant_Btn() As Integer
            Get
                Return CType(Me("val_Suivant_Btn"), Integer)
            End Get
            Set(value As Integer)
                Me("val_Suivant_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("101")> _
        Public Property val_VolumeP_Btn() As Integer
            Get
                Return CType(Me("val_VolumeP_Btn"), Integer)
            End Get
            Set(value As Integer)
                Me("val_VolumeP_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property val_VolumeM_Btn() As Integer
            Get
                Return CType(Me("val_VolumeM_Btn"), Integer)
            End Get
            Set(value As Integer)
                Me("val_VolumeM_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property val_stringPlay_Btn() As String
            Get
                Return CType(Me("val_stringPlay_Btn"), String)
            End Get
            Set(value As String)
                Me("val_stringPlay_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".")> _
        Public Property val_stringStop_Btn() As String
            Get
                Return CType(Me("val_stringStop_Btn"), String)
            End Get
            Set(value As String)
                Me("val_stringStop_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property val_stringRetour_Btn() As String
            Get
                Return CType(Me("val_stringRetour_Btn"), String)
            End Get
            Set(value As String)
                Me("val_stringRetour_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property val_stringSuivant_Btn() As String
            Get
                Return CType(Me("val_stringSuivant_Btn"), String)
            End Get
            Set(value As String)
                Me("val_stringSuivant_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property val_stringVolumeP_Btn() As String
            Get
                Return CType(Me("val_stringVolumeP_Btn"), String)
            End Get
            Set(value As String)
                Me("val_stringVolumeP_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property val_stringVolumeM_Btn() As String
            Get
                Return CType(Me("val_stringVolumeM_Btn"), String)
            End Get
            Set(value As String)
                Me("val_stringVolumeM_Btn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Lecture")> _
        Public Property val_Lecture_FR() As String
            Get
                Return CType(Me("val_Lecture_FR"), String)
            End Get
            Set(value As String)
                Me("val_Lecture_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Play")> _
        Public Property val_Lecture_EN() As String
            Get
                Return CType(Me("val_Lecture_EN"), String)
            End Get
            Set(value As String)
                Me("val_Lecture_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Stop")> _
        Public Property val_Stop_FR() As String
            Get
                Return CType(Me("val_Stop_FR"), String)
            End Get
            Set(value As String)
                Me("val_Stop_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Stop")> _
        Public Property val_Stop_EN() As String
            Get
                Return CType(Me("val_Stop_EN"), String)
            End Get
            Set(value As String)
                Me("val_Stop_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Précédent")> _
        Public Property val_Precedent_FR() As String
            Get
                Return CType(Me("val_Precedent_FR"), String)
            End Get
            Set(value As String)
                Me("val_Precedent_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Previous")> _
        Public Property val_Precedent_EN() As String
            Get
                Return CType(Me("val_Precedent_EN"), String)
            End Get
            Set(value As String)
                Me("val_Precedent_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Suivant")> _
        Public Property val_Suivant_FR() As String
            Get
                Return CType(Me("val_Suivant_FR"), String)
            End Get
            Set(value As String)
                Me("val_Suivant_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Next")> _
        Public Property val_Suivant_EN() As String
            Get
                Return CType(Me("val_Suivant_EN"), String)
            End Get
            Set(value As String)
                Me("val_Suivant_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Binding clavier")> _
        Public Property val_BtnBinding_FR() As String
            Get
                Return CType(Me("val_BtnBinding_FR"), String)
            End Get
            Set(value As String)
                Me("val_BtnBinding_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Binding keyboard")> _
        Public Property val_BtnBinding_EN() As String
            Get
                Return CType(Me("val_BtnBinding_EN"), String)
            End Get
            Set(value As String)
                Me("val_BtnBinding_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Répertoire de son")> _
        Public Property val_BtnRep_FR() As String
            Get
                Return CType(Me("val_BtnRep_FR"), String)
            End Get
            Set(value As String)
                Me("val_BtnRep_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Sound folder")> _
        Public Property val_BtnRep_EN() As String
            Get
                Return CType(Me("val_BtnRep_EN"), String)
            End Get
            Set(value As String)
                Me("val_BtnRep_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Choisissez le dossier de vos sons")> _
        Public Property val_Phrase_1_FR() As String
            Get
                Return CType(Me("val_Phrase_1_FR"), String)
            End Get
            Set(value As String)
                Me("val_Phrase_1_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Choose the folder of your sounds")> _
        Public Property val_Phrase_1_EN() As String
            Get
                Return CType(Me("val_Phrase_1_EN"), String)
            End Get
            Set(value As String)
                Me("val_Phrase_1_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Aucun dossier de son n'est choisi.")> _
        Public Property val_Phrase_2_FR() As String
            Get
                Return CType(Me("val_Phrase_2_FR"), String)
            End Get
            Set(value As String)
                Me("val_Phrase_2_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("No sound folder is chosen.")> _
        Public Property val_Phrase_2_EN() As String
            Get
                Return CType(Me("val_Phrase_2_EN"), String)
            End Get
            Set(value As String)
                Me("val_Phrase_2_EN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Fichiers audio chargés")> _
        Public Property val_StatusBar_FR() As String
            Get
                Return CType(Me("val_StatusBar_FR"), String)
            End Get
            Set(value As String)
                Me("val_StatusBar_FR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Audio files loaded")> _
        Public Property val_StatusBar_EN() As String
            Get
                Return CType(Me("val_StatusBar_EN"), String)
            End Get
            Set(value As String)
                Me("val_StatusBar_EN") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.SonGame.My.MySettings
            Get
                Return Global.SonGame.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
