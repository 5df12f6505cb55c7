Imports System.Runtime.InteropServices
Imports System.IO
''' <summary>
''' Main form: plays the files of one folder through Windows Media Player and drives it from keys
''' polled by Timo. Its texts come from My.Settings in French or English.
''' </summary>
Public Class Main_Frm

#Region "DÉCLARATION & DLLImport"

#Region "Déclaration des variables"

    '// NAME
    Private Song As String

    '// NUMBER
    Private NumSong As Integer
    ''' <summary>
    ''' The volume keys keep this between 0 and 100 in steps of 5. It is not written to My.Settings
    ''' here, so every start begins at 100.
    ''' </summary>
    Private VolumSong As Integer = 100

    '// OTHERS
    Private i

#End Region

#Region "Déclaration de la lecture"

    ''' <summary>
    ''' WithEvents is needed for the PlayStateChange handler that chains tracks.
    ''' </summary>
    Private WithEvents axPlayerWMP As WMPLib.WindowsMediaPlayer = New WMPLib.WindowsMediaPlayerClass

#End Region

#Region "Déclaration & appel des fonctions dans user32"

    ''' <summary>
    ''' Reads the key state system-wide, which lets the hotkeys work while a game has focus.
    ''' </summary>
    Private Declare Function GetAsyncKeyState Lib "user32" _
                  (ByVal vKey As Integer) As Short
    Private Declare Function GetKeyState Lib "user32" _
     (ByVal nVirtKey As Integer) As Short
    Private keyPressed

#End Region

#End Region

#Region "Du chargement du formulaire à la fermeture de ceux-ci"

    ''' <summary>
    ''' The start.txt marker decides the path. If it is absent, this is a first run: only the
    ''' language buttons are shown, and setup is left to LangFR_Btn_Click or LangEN_Btn_Click.
    ''' </summary>
    Private Sub Main_Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '/////////////////////////////////////////////////////////////////////////////////////////////
        '/////////////////////////////////////////// SECTION 1 ///////////////////////////////////////

        'Si le fichier "start.txt" n'existe pas, donc c'est la première utilisation du programme...
        If Not File.Exists(Application.StartupPath & "\" & "start.txt") Then

            'Je cache le panel global de la fenêtre
            ControlFormPanelAll.Visible = False

            '// ONGLET POUR LA SÉLECTION DE LA LANGUE
            LangFR_Btn.Visible = True
            LangEN_Btn.Visible = True

        Else

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// SECTION 2 ///////////////////////////////////////

            '// LANGUE DE L'INTERFACE
            ConfigLangue()

            '// VOLUME MIS EN PLACE POUR LES LECTURES AUDIO
            axPlayerWMP.settings.volume = VolumSong
            valVolum_Lbl.Text = VolumSong

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// SECTION 3 ///////////////////////////////////////

            '// MON DOSSIER D'ENREGISTREMENT DES MONS
            RepSongSelect_Txt.Text = My.Settings.cnf_ChoiceRepSav

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// SECTION 4 ///////////////////////////////////////

            '// NUMÉRO DE LA DERNIÈRE MUSIQUE
            NumSong = My.Settings.val_NumSongSave

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// SECTION 5 ///////////////////////////////////////

            '// FICHIERS AUDIO CHARGÉS DANS LA LISTBOX
            'J'exécute la sous-routine "ChargeRepSong" afin de mettre dans l'interface les
            'fichiers audio qui sont trouvés dans le dossier choisi par l'utilisateur
            ChargeRepSong()

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// SECTION 6 ///////////////////////////////////////

            '// CONFIGURATION DU CLAVIER
            SettingBinding()

        End If

        '/////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

    ''' <summary>
    ''' NumSong is saved as a list position, not a file name. On the next start, PlayCurrentSong
    ''' wraps it to 0 if the list has become shorter.
    ''' </summary>
    Private Sub Main_Frm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        '/////////////////////////////////////////////////////////////////////////////////////////////

        'Je sauvegarde la position de la musique dans la piste audio
        My.Settings.val_NumSongSave = NumSong

        'Je sauvegarde les derniers changements effectués dans les paramètres
        My.Settings.Save()

        '/////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

    ''' <summary>
    ''' Repeats Load sections 2 to 6 after storing language 0, then creates start.txt, whose
    ''' presence alone makes later starts skip the language choice. LangEN_Btn_Click mirrors this
    ''' with 1; keep Load and both handlers in step.
    ''' </summary>
    Private Sub LangFR_Btn_Click(sender As Object, e As EventArgs) Handles LangFR_Btn.Click

        '/////////////////////////////////////////////////////////////////////////////////////////////

        '// CHOIX DE LA LANGUE FRANÇAISE
        My.Settings.val_ChoiceLangue = 0

        'Je sauvegarde les derniers changements effectués dans les paramètres
        My.Settings.Save()

        '// LANGUE DE L'INTERFACE
        ConfigLangue()

        '// VOLUME MIS EN PLACE POUR LES LECTURES AUDIO
        axPlayerWMP.settings.volume = VolumSong
        valVolum_Lbl.Text = VolumSong

        '// MON DOSSIER D'ENREGISTREMENT DES MONS
        RepSongSelect_Txt.Text = My.Settings.cnf_ChoiceRepSav

        '// NUMÉRO DE LA DERNIÈRE MUSIQUE
        NumSong = My.Settings.val_NumSongSave

        '// FICHIERS AUDIO CHARGÉS DANS LA LISTBOX
        'J'exécute la sous-routine "ChargeRepSong" afin de mettre dans l'interface les
        'fichiers audio qui sont trouvés dans le dossier choisi par l'utilisateur
        ChargeRepSong()

        '// CONFIGURATION DU CLAVIER
        SettingBinding()

        '// AFFICHAGE DE LA FENÊTRE GLOBALE
        ControlFormPanelAll.Visible = True

        '// ONGLET POUR LA SÉLECTION DE LA LANGUE
        LangFR_Btn.Visible = False
        LangEN_Btn.Visible = False

        '// CRÉATION DU FICHIER "START.TXT"
        File.Create(Application.StartupPath & "\" & "start.txt").Close()

        '/////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

    Private Sub LangEN_Btn_Click(sender As Object, e As EventArgs) Handles LangEN_Btn.Click

        '/////////////////////////////////////////////////////////////////////////////////////////////

        '// CHOIX DE LA LANGUE ANGLAISE
        My.Settings.val_ChoiceLangue = 1

        'Je sauvegarde les derniers changements effectués dans les paramètres
        My.Settings.Save()

        '// LANGUE DE L'INTERFACE
        ConfigLangue()

        '// VOLUME MIS EN PLACE POUR LES LECTURES AUDIO
        axPlayerWMP.settings.volume = VolumSong
        valVolum_Lbl.Text = VolumSong

        '// MON DOSSIER D'ENREGISTREMENT DES MONS
        RepSongSelect_Txt.Text = My.Settings.cnf_ChoiceRepSav

        '// NUMÉRO DE LA DERNIÈRE MUSIQUE
        NumSong = My.Settings.val_NumSongSave

        '// FICHIERS AUDIO CHARGÉS DANS LA LISTBOX
        'J'exécute la sous-routine "ChargeRepSong" afin de mettre dans l'interface les
        'fichiers audio qui sont trouvés dans le dossier choisi par l'utilisateur
        ChargeRepSong()

        '// CONFIGURATION DU CLAVIER
        SettingBinding()

        '// AFFICHAGE DE LA FENÊTRE GLOBALE
        ControlFormPanelAll.Visible = True

        '// ONGLET POUR LA SÉLECTION DE LA LANGUE
        LangFR_Btn.Visible = False
        LangEN_Btn.Visible = False

        '// CRÉATION DU FICHIER "START.TXT"
        File.Create(Application.StartupPath & "\" & "start.txt").Close()

        '/////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

#End Region

#Region "Configuration de la langue"

    ''' <summary>
    ''' Only the values 0 and 1 change the texts; any other value leaves the designer's French
    ''' labels.
    ''' </summary>
    Private Sub ConfigLangue()

        '/////////////////////////////////////////////////////////////////////////////////////////////
        '/////////////////////////////////////////// LANGUE FRANÇAISES ///////////////////////////////
        If My.Settings.val_ChoiceLangue = 0 Then

            Label1.Text = My.Settings.val_Lecture_FR
            Label2.Text = My.Settings.val_Stop_FR
            Label6.Text = My.Settings.val_Precedent_FR
            Label5.Text = My.Settings.val_Suivant_FR

            ' ConfigBind_Btn_Click reads its mode from this text, so val_BtnBinding_FR and
            ' val_BtnBinding_EN must equal "Binding clavier" and "Binding keyboard".
            ConfigBind_Btn.Text = My.Settings.val_BtnBinding_FR

            OpenRepSong_Btn.Text = My.Settings.val_BtnRep_FR

        End If
        '/////////////////////////////////////////////////////////////////////////////////////////////

        '/////////////////////////////////////////// LANGUE ANGLAISES ////////////////////////////////
        If My.Settings.val_ChoiceLangue = 1 Then

            Label1.Text = My.Settings.val_Lecture_EN
            Label2.Text = My.Settings.val_Stop_EN
            Label6.Text = My.Settings.val_Precedent_EN
            Label5.Text = My.Settings.val_Suivant_EN

            ConfigBind_Btn.Text = My.Settings.val_BtnBinding_EN

            OpenRepSong_Btn.Text = My.Settings.val_BtnRep_EN

        End If
        '/////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

#End Region

#Region "Paramètres"

    '// PARAMÈTRES DES BOUTONS DE CONTRÔLES DU LECTEUR
    Private Sub SettingBinding()

        '/////////////////////////////////////////////////////////////////////////////////////////////
        '/////////////////////////////////////////// PARAMÈTRES INVISIBLE ////////////////////////////

        '// PARAMÈTRES ENREGISTRÉS POUR LE CONTROL DU LECTEUR 
        Play_Btn.Text = My.Settings.val_Play_Btn
        ' These hidden boxes hold the numeric key codes polled by Timo_Tick, while the bind boxes
        ' below only show what was typed, so both must be updated together. Pause_Btn is not among
        ' them and keeps its designer value.
        Stop_Btn.Text = My.Settings.val_Stop_Btn
        Retour_Btn.Text = My.Settings.val_Retour_Btn
        Suivant_Btn.Text = My.Settings.val_Suivant_Btn
        VolumeP_Btn.Text = My.Settings.val_VolumeP_Btn
        VolumeM_Btn.Text = My.Settings.val_VolumeM_Btn

        '/////////////////////////////////////////////////////////////////////////////////////////////

        '/////////////////////////////////////////// PARAMÈTRES VISIBLE //////////////////////////////

        '// PARAMÈTRES ENREGISTRÉS POUR L'AFFICHAGE DEMANDÉ
        bindPlay_Btn.Text = My.Settings.val_stringPlay_Btn
        bindStop_Btn.Text = My.Settings.val_stringStop_Btn
        bindRetour_Btn.Text = My.Settings.val_stringRetour_Btn
        bindSuivant_Btn.Text = My.Settings.val_stringSuivant_Btn
        bindVolumeP_Btn.Text = My.Settings.val_stringVolumeP_Btn
        bindVolumeM_Btn.Text = My.Settings.val_stringVolumeM_Btn

        '/////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

#End Region

#Region "Choix du répertoire et chargement dans la listbox"

    Private Sub OpenRepSong_Btn_Click(sender As Object, e As EventArgs) Handles OpenRepSong_Btn.Click

        Try
            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// VARIABLES ///////////////////////////////////////
            'Déclaration interne de la variable dossier...
            Dim dlgChoiceRep As New FolderBrowserDialog
            '/////////////////////////////////////////////////////////////////////////////////////////////


            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// OPTIONS /////////////////////////////////////////

            'Je vais adapter mon panel de choix dans le dossier où seront positionnés mes répertoires
            'joueurs
            dlgChoiceRep.RootFolder = Environment.SpecialFolder.Desktop
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// COMMUN //////////////////////////////////////////

            '// SELON LA LANGUE CHOISI, JE VAIS AFFICHER EN CONSÉQUENCE
            '/////////////////////////////////////////// LANGUE FRANÇAISES ///////////////////////////////
            If My.Settings.val_ChoiceLangue = 0 Then
                dlgChoiceRep.Description = My.Settings.val_Phrase_1_FR
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////// LANGUE ANGLAISES ////////////////////////////////
            If My.Settings.val_ChoiceLangue = 1 Then
                dlgChoiceRep.Description = My.Settings.val_Phrase_1_EN
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            dlgChoiceRep.ShowDialog()

            '/////////////////////////////////////////////////////////////////////////////////////////////


            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// CONDITION NOTHING VARIABLE //////////////////////
            'Si aucun répertoire du dossier est choisi je termine le script
            If dlgChoiceRep.SelectedPath = String.Empty Then

                ' A new dialog closed with Cancel has an empty SelectedPath, so the folder, the
                ' setting and the list stay unchanged.
                Exit Sub

            Else 'S'il y a un répertoire, je vais le l'utiliser...


                '/////////////////////////////////////////////////////////////////////////////////////////////
                '/////////////////////////////////////////// ACTION VARIABLE /////////////////////////////////

                '// JE REMET LA LISTBOX A ZÉRO
                ListSong_Lsb.Items.Clear()

                '// JE RÉCUPÈRE LE DOSSIER CHOISI PAR L'UTILISATEUR
                RepSongSelect_Txt.Text = dlgChoiceRep.SelectedPath

                '// MAINTENANT QUE J'AI LE DOSSIER DE L'UTILISATEUR, JE DOIS LE SAUVER
                'POUR QU'IL SOIT ACCESSIBLE À LA PROCHAINE OUVERTURE DU PROGRAMME
                My.Settings.cnf_ChoiceRepSav = dlgChoiceRep.SelectedPath

                'Je sauvegarde les derniers changements effectués dans les paramètres
                My.Settings.Save()

                '/////////////////////////////////////////////////////////////////////////////////////////////

            End If


            ' NumSong is not reset for the new folder; an index past the new list's end wraps to 0
            ' on the next play.
            dlgChoiceRep.Dispose()

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// FINAL VARIABLE //////////////////////////////////
            'Formattage du contenu reçu dans la listbox...
            ChargeRepSong()
            '/////////////////////////////////////////////////////////////////////////////////////////////

        Catch ex As Exception
            'J'informe et arrête la suite du script s'il y a une erreur dans son exécution
            AlertERROR("OpenRepSong_Btn_Click", ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Appends the folder's MP3 and WAV files to ListSong_Lsb without clearing it, so a caller that
    ''' reloads must clear the list first, as OpenRepSong_Btn_Click does. A missing or unreadable
    ''' folder throws into the catch, and Timo is then not enabled here.
    ''' </summary>
    Private Sub ChargeRepSong()

        Try
            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// VARIABLES ///////////////////////////////////////
            'Déclaration interne de la variable dossier...
            Dim dirSongs As DirectoryInfo
            Dim fichierSong As FileInfo()
            Dim fileSong As FileInfo

            Dim ExtensionSong As String
            Dim FichierNomSong As String

            Dim msgNoRep As String = ""
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// ACTION //////////////////////////////////////////

            '// SELON LA LANGUE CHOISI, JE VAIS AFFICHER EN CONSÉQUENCE
            '/////////////////////////////////////////// LANGUE FRANÇAISES ///////////////////////////////
            If My.Settings.val_ChoiceLangue = 0 Then
                msgNoRep = My.Settings.val_Phrase_2_FR
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////// LANGUE ANGLAISES ////////////////////////////////
            If My.Settings.val_ChoiceLangue = 1 Then
                msgNoRep = My.Settings.val_Phrase_2_EN
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            'S'il n'y a aucun dossier d'associé je neutralise la suite du script
            If RepSongSelect_Txt.Text = "c:\" Then
                ' Only the exact text "c:\" counts as no folder chosen; any other value, empty
                ' included, goes on to DirectoryInfo. Returning here also skips enabling Timo
                ' below.
                MessageBox.Show(msgNoRep, "SonGame", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// ACTION VARIABLE /////////////////////////////////
            dirSongs = New DirectoryInfo(RepSongSelect_Txt.Text)

            '// FICHIERS DU JEU
            fichierSong = dirSongs.GetFiles

            '/////////////////////////////////////////// CONDITION ///////////////////////////////////////
            For Each fileSong In fichierSong
                ' Files come in the order GetFiles returns them, unsorted and from this folder
                ' only. NumSong is a position in this order, so a saved index can point to another
                ' track once the folder's contents change.
                FichierNomSong = fileSong.ToString
                If FichierNomSong.LastIndexOf(".") >= 0 Then
                    ' The extension runs from the last dot to the end. For "a.b.mp3", LastIndexOf
                    ' is 3 and the length is 7, so Substring(3, 4) gives ".mp3".
                    ExtensionSong = FichierNomSong.Substring _
                                        (FichierNomSong.LastIndexOf("."), _
                                        FichierNomSong.Length - _
                                        FichierNomSong.LastIndexOf("."))
                Else
                    ' Names without a dot get an empty extension and are never listed.
                    ExtensionSong = ""
                End If

                ' The match is case-sensitive on these four spellings only, so ".Mp3" or ".Wav"
                ' files are skipped.
                If ExtensionSong = ".mp3" Or ExtensionSong = ".MP3" Or _
                        ExtensionSong = ".wav" Or ExtensionSong = ".WAV" Then

                    '/////////////////////////////////////////// ACTION VISIBLE //////////////////////////
                    '// REMISE DES FICHIERS DANS LE COMBOBOX
                    ListSong_Lsb.Items.Add(fileSong.Name)
                    '/////////////////////////////////////////////////////////////////////////////////////////////


                End If

                '/////////////////////////////////////////////////////////////////////////////////////////////

            Next


            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// FINAL ///////////////////////////////////////////
            '// JE REMPLIS LA STATUSBAR
            Timo.Enabled = True

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// COMMUN //////////////////////////////////////////
            '// JE COMPLÈTE LE CURRENT TEXTBOX AVEC L'INFO DONNÉ PAR LE RÉSULTAT
            '// SELON LA LANGUE CHOISI, JE VAIS AFFICHER EN CONSÉQUENCE
            '///////////////////////////////////////////// LANGUE FRANÇAISES  ////////////////////////////
            If My.Settings.val_ChoiceLangue = 0 Then
                NbrSongCharger_Lbl.Text = My.Settings.val_StatusBar_FR _
                                            & " [ " & ListSong_Lsb.Items.Count & " ]"
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////// LANGUE ANGLAISES ////////////////////////////////
            If My.Settings.val_ChoiceLangue = 1 Then
                NbrSongCharger_Lbl.Text = My.Settings.val_StatusBar_EN _
                                            & " [ " & ListSong_Lsb.Items.Count & " ]"
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

        Catch ex As Exception
            'J'informe et arrête la suite du script s'il y a une erreur dans son exécution
            AlertERROR("ChargeRepSong", ex.Message)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Lecteur de son"
    Private Sub PlayCurrentSong()

        Try
            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// ACTION VARIABLE /////////////////////////////////
            If NumSong > ListSong_Lsb.Items.Count - 1 Then
                NumSong = 0
            End If

            ' The item is the file name added by ChargeRepSong, joined to the folder text. It must
            ' therefore be the name relative to RepSongSelect_Txt, not a full path.
            axPlayerWMP.URL = RepSongSelect_Txt.Text & "\" & ListSong_Lsb.Items().Item(NumSong).ToString()

            '/////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////////////////////////////////// ACTION VISIBLE //////////////////////////////////
            ListSong_Lsb.SetSelected(NumSong, True)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            axPlayerWMP.controls.play()
            '/////////////////////////////////////////////////////////////////////////////////////////////

        Catch ex As Exception
            'J'informe et arrête la suite du script s'il y a une erreur dans son exécution
            AlertERROR("PlayCurrentSong", ex.Message)
            Exit Sub
        End Try

    End Sub

    'Cette fonction est nécessaire pour reprendre une lecture depuis le
    'début à la fin d'une piste
    Private Sub axPlayerWMP_PlayStateChange(ByVal NewState As Integer) Handles axPlayerWMP.PlayStateChange

        Try
            ' 8 is the player's MediaEnded state, so the next track starts on its own when one
            ' ends.
            If NewState = 8 Then 'terminé
                ' BeginInvoke queues PlayCurrentSong to run on the UI thread after this handler
                ' returns. So the increment on the next line is already applied when it runs, and
                ' the new URL is not set from inside the player's own state-change event.
                BeginInvoke(New MethodInvoker(AddressOf PlayCurrentSong)) 's'il reste en mémoire tampon les morceaux
                ' Must stay a plain increment, since PlayCurrentSong does the wrap. With 5 items,
                ' 4 becomes 5 here and 0 there.
                NumSong = NumSong + 1
            End If

        Catch ex As Exception
            'J'informe et arrête la suite du script s'il y a une erreur dans son exécution
            AlertERROR("axPlayerWMP_PlayStateChange", ex.Message)
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Lecture automatique des fichiers et contrôle des boutons"
    ''' <summary>
    ''' Polls the keyboard state system-wide, so the bound keys work while another window has focus.
    ''' It is enabled by ChargeRepSong after a list loads and switched off while keys are being
    ''' rebound.
    ''' </summary>
    Private Sub Timo_Tick(sender As Object, e As EventArgs) Handles Timo.Tick

        ' Each check fires only when GetAsyncKeyState returns -32767, i.e. &H8001 as a Short: the
        ' high bit means the key is down now, the low bit means it was pressed since the previous
        ' query. A key still held on a later tick reads -32768 and is ignored, so holding a key
        ' acts once. The key code is the text of a hidden box, converted to Integer by VB;
        ' non-numeric text throws, and any exception here skips the remaining checks for this
        ' tick.
        Try

            '/////////////////////////////////////////// ACTION VARIABLE /////////////////////////////////

            ' Si j'appuie sur le clavier pour LANCER le morceau...
            keyPressed = GetAsyncKeyState(Play_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                'J'exécute la sous-routine "PlayCurrentSong" afin de lancer la lecture du morceau
                PlayCurrentSong()
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            ' Si j'appuie sur le clavier pour STAPPER le morceau...
            keyPressed = GetAsyncKeyState(Stop_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                axPlayerWMP.controls.stop()
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////////////////////////////////////////////////////////
            ' Si j'appuie sur le clavier pour retourner le morceau...
            keyPressed = GetAsyncKeyState(Retour_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                ' Previous wraps from the first track to the last. With an empty list, NumSong
                ' becomes -1 and PlayCurrentSong throws into its catch.
                axPlayerWMP.controls.stop()
                NumSong = NumSong - 1
                If NumSong <= -1 Then
                    NumSong = ListSong_Lsb.Items.Count - 1
                    PlayCurrentSong()
                Else
                    PlayCurrentSong()
                End If
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////


            '/////////////////////////////////////////////////////////////////////////////////////////////
            ' Si j'appuie sur le clavier pour suivant le morceau...
            keyPressed = GetAsyncKeyState(Suivant_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                ' Next wraps from the last track back to 0.
                axPlayerWMP.controls.stop()
                NumSong = NumSong + 1
                If NumSong > ListSong_Lsb.Items.Count - 1 Then
                    NumSong = 0
                    PlayCurrentSong()
                Else
                    PlayCurrentSong()
                End If
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////


            '/////////////////////////////////////////////////////////////////////////////////////////////
            ' Si j'appuie sur le clavier pour PAUSER le morceau...
            keyPressed = GetAsyncKeyState(Pause_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                ' Pause uses Pause_Btn's key code, which has no bind box.
                axPlayerWMP.controls.pause()
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////////////////////////////////////////////////////////
            ' Si j'appuie sur le clavier pour DIMINUER le volume...
            keyPressed = GetAsyncKeyState(VolumeM_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                ' Floor at 0: 5 becomes 0 and further presses keep it there.
                VolumSong = VolumSong - 5
                If VolumSong <= 0 Then
                    VolumSong = 0
                End If
                axPlayerWMP.settings.volume = VolumSong
                ' The label shows the value read back from the player.
                valVolum_Lbl.Text = axPlayerWMP.settings.volume.ToString
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////

            '/////////////////////////////////////////////////////////////////////////////////////////////
            ' Si j'appuie sur le clavier pour AUGMENTER le volume...
            keyPressed = GetAsyncKeyState(VolumeP_Btn.Text)
            '/////////////////////////////////////////////////////////////////////////////////////////////
            If keyPressed = -32767 Then
                ' Ceiling at 100: starting at 100, a press leaves it at 100.
                VolumSong = VolumSong + 5
                If VolumSong >= 100 Then
                    VolumSong = 100
                End If
                axPlayerWMP.settings.volume = VolumSong
                valVolum_Lbl.Text = axPlayerWMP.settings.volume.ToString
            End If
            '/////////////////////////////////////////////////////////////////////////////////////////////


        Catch ex As Exception
            'J'informe et arrête la suite du script s'il y a une erreur dans son exécution
            AlertERROR("Timo_Tick", ex.Message)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Configuration des bindings des boutons"
    Private Sub ConfigBind_Btn_Click(sender As Object, e As EventArgs) Handles ConfigBind_Btn.Click

        ' Edit mode lives only in the button text: the two literals mean not editing, and anything
        ' else means editing. Timo is stopped while editing so that keys typed into the bind boxes
        ' do not also drive the player.
        Try
            '/////////////////////////////////////////////////////////////////////////////////////////////
            ' Les boutons ne sont pas config
            If ConfigBind_Btn.Text = "Binding clavier" Or ConfigBind_Btn.Text = "Binding keyboard" Then
                '/////////////////////////////////////////////////////////////////////////////////////////////

                '// ACTION VISIBLE
                ConfigBind_Btn.Text = "Ok"

                '// ACTION INVISIBLE
                Timo.Enabled = False

                bindPlay_Btn.Enabled = True
                bindStop_Btn.Enabled = True
                bindRetour_Btn.Enabled = True
                bindSuivant_Btn.Enabled = True
                bindVolumeP_Btn.Enabled = True
                bindVolumeM_Btn.Enabled = True
                '/////////////////////////////////////////////////////////////////////////////////////////////
            Else
                '/////////////////////////////////////////////////////////////////////////////////////////////

                '// SELON LA LANGUE CHOISI, JE VAIS AFFICHER EN CONSÉQUENCE
                'ACTION VISÉ
                '/////////////////////////////////////////////////////////////////////////////////////////////
                '/////////////////////////////////////////////////////////////////////////////////////////////
                '/////////////////////////////////////////// LANGUE FRANÇAISES ///////////////////////////////
                If My.Settings.val_ChoiceLangue = 0 Then
                    ConfigBind_Btn.Text = "Binding clavier"
                End If
                '/////////////////////////////////////////////////////////////////////////////////////////////

                '/////////////////////////////////////////////////////////////////////////////////////////////
                '/////////////////////////////////////////// LANGUE ANGLAISES ////////////////////////////////
                If My.Settings.val_ChoiceLangue = 1 Then
                    ConfigBind_Btn.Text = "Binding keyboard"
                End If
                '/////////////////////////////////////////////////////////////////////////////////////////////

                '/////////////////////////////////////////////////////////////////////////////////////////////


                '// ACTION INVISIBLE
                Timo.Enabled = True

                bindPlay_Btn.Enabled = False
                bindStop_Btn.Enabled = False
                bindRetour_Btn.Enabled = False
                bindSuivant_Btn.Enabled = False
                bindVolumeP_Btn.Enabled = False
                bindVolumeM_Btn.Enabled = False
                '/////////////////////////////////////////////////////////////////////////////////////////////

            End If

        Catch ex As Exception
            'J'informe et arrête la suite du script s'il y a une erreur dans son exécution
            AlertERROR("ConfigBind_Btn_Click", ex.Message)
            Exit Sub
        End Try


    End Sub

    '// POUR LES DÉCLARATIONS SUIVANTES
    '/////////////////////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////// KEYDOWN // TEXTCHANGED //////////////////////////
    'Afin de ne pas encombrer l'interface visible, je vais cherché uniquement le clic de la touche
    'aussitôt que celle-ci à été choisi j'affiche la touche choisi en texte
    '/////////////////////////////////////////////////////////////////////////////////////////////

#Region "PLAY"

    ''' <summary>
    ''' Clearing the visible box first lets the character the TextBox then inserts for this key
    ''' become its whole text; keys that insert no character leave it empty. The same holds for the
    ''' six bind boxes below.
    ''' </summary>
    Private Sub bindPlay_Btn_KeyDown(sender As Object, e As KeyEventArgs) Handles bindPlay_Btn.KeyDown

        '// ACTION VISIBLE 
        'Je me sers du bouton "BindPlay_Btn" pour lui savoir qu'une donnée lui sera envoyé
        'Je nettoie le bouton
        bindPlay_Btn.Text = ""

        '// ACTION INVISIBLE
        'Je nettoie aussi le bouton ici afin de lui envoyé la nouvelle configuration choisi
        Play_Btn.Text = ""
        ' Stored as the key code from KeyValue, e.g. a KeyValue of 65 becomes the text "65", which
        ' Timo_Tick passes to GetAsyncKeyState.
        Play_Btn.Text = e.KeyValue

        'Je sauvegarde les derniers changements effectués dans les paramètres "Invisible"
        My.Settings.val_Play_Btn = e.KeyValue
        ' The key code and the display text are saved separately; the display text is saved by the
        ' TextChanged handler.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Also runs when SettingBinding fills the box and when KeyDown clears it, so the stored
    ''' display text is saved empty before the typed character replaces it.
    ''' </summary>
    Private Sub bindPlay_Btn_TextChanged(sender As Object, e As EventArgs) Handles bindPlay_Btn.TextChanged

        'Je sauvegarde les derniers changements effectués dans les paramètres "Visible"
        'uniquement si le clavier est reconfiguré
        My.Settings.val_stringPlay_Btn = bindPlay_Btn.Text
        My.Settings.Save()

    End Sub

#End Region

#Region "STOP"

    Private Sub bindStop_Btn_KeyDown(sender As Object, e As KeyEventArgs) Handles bindStop_Btn.KeyDown

        '// ACTION VISIBLE 
        'Je me sers du bouton "bindStop_Btn" pour lui savoir qu'une donnée lui sera envoyé
        'Je nettoie le bouton
        bindStop_Btn.Text = ""

        '// ACTION INVISIBLE
        'Je nettoie aussi le bouton ici afin de lui envoyé la nouvelle configuration choisi
        Stop_Btn.Text = ""
        Stop_Btn.Text = e.KeyValue

        'Je sauvegarde les derniers changements effectués dans les paramètres "Invisible"
        My.Settings.val_Stop_Btn = e.KeyValue
        My.Settings.Save()

    End Sub

    Private Sub bindStop_Btn_TextChanged(sender As Object, e As EventArgs) Handles bindStop_Btn.TextChanged

        'Je sauvegarde les derniers changements effectués dans les paramètres "Visible"
        'uniquement si le clavier est reconfiguré
        My.Settings.val_stringStop_Btn = bindStop_Btn.Text
        My.Settings.Save()

    End Sub

#End Region

#Region "RETOUR"

    Private Sub bindRetour_Btn_KeyDown(sender As Object, e As KeyEventArgs) Handles bindRetour_Btn.KeyDown

        '// ACTION VISIBLE 
        'Je me sers du bouton "bindRetour_Btn" pour lui savoir qu'une donnée lui sera envoyé
        'Je nettoie le bouton
        bindRetour_Btn.Text = ""

        '// ACTION INVISIBLE
        'Je nettoie aussi le bouton ici afin de lui envoyé la nouvelle configuration choisi
        Retour_Btn.Text = ""
        Retour_Btn.Text = e.KeyValue

        'Je sauvegarde les derniers changements effectués dans les paramètres "Invisible"
        My.Settings.val_Retour_Btn = e.KeyValue
        My.Settings.Save()

    End Sub

    Private Sub bindRetour_Btn_TextChanged(sender As Object, e As EventArgs) Handles bindRetour_Btn.TextChanged

        'Je sauvegarde les derniers changements effectués dans les paramètres "Visible"
        'uniquement si le clavier est reconfiguré
        My.Settings.val_stringRetour_Btn = bindRetour_Btn.Text
        My.Settings.Save()

    End Sub

#End Region

#Region "SUIVANT"

    Private Sub bindSuivant_Btn_KeyDown(sender As Object, e As KeyEventArgs) Handles bindSuivant_Btn.KeyDown

        '// ACTION VISIBLE 
        'Je me sers du bouton "bindSuivant_Btn" pour lui savoir qu'une donnée lui sera envoyé
        'Je nettoie le bouton
        bindSuivant_Btn.Text = ""

        '// ACTION INVISIBLE
        'Je nettoie aussi le bouton ici afin de lui envoyé la nouvelle configuration choisi
        Suivant_Btn.Text = ""
        Suivant_Btn.Text = e.KeyValue

        'Je sauvegarde les derniers changements effectués dans les paramètres "Invisible"
        My.Settings.val_Suivant_Btn = e.KeyValue
        My.Settings.Save()

    End Sub

    Private Sub bindSuivant_Btn_TextChanged(sender As Object, e As EventArgs) Handles bindSuivant_Btn.TextChanged

        'Je sauvegarde les derniers changements effectués dans les paramètres "Visible"
        'uniquement si le clavier est reconfiguré
        My.Settings.val_stringSuivant_Btn = bindSuivant_Btn.Text
        My.Settings.Save()

    End Sub

#End Region

#Region "VOLUME +"

    Private Sub bindVolumeP_Btn_KeyDown(sender As Object, e As KeyEventArgs) Handles bindVolumeP_Btn.KeyDown

        '// ACTION VISIBLE 
        'Je me sers du bouton "bindVolumeP_Btn" pour lui savoir qu'une donnée lui sera envoyé
        'Je nettoie le bouton
        bindVolumeP_Btn.Text = ""

        '// ACTION INVISIBLE
        'Je nettoie aussi le bouton ici afin de lui envoyé la nouvelle configuration choisi
        VolumeP_Btn.Text = ""
        VolumeP_Btn.Text = e.KeyValue

        'Je sauvegarde les derniers changements effectués dans les paramètres "Invisible"
        My.Settings.val_VolumeP_Btn = e.KeyValue
        My.Settings.Save()

    End Sub

    Private Sub bindVolumeP_Btn_TextChanged(sender As Object, e As EventArgs) Handles bindVolumeP_Btn.TextChanged

        'Je sauvegarde les derniers changements effectués dans les paramètres "Visible"
        'uniquement si le clavier est reconfiguré
        My.Settings.val_stringVolumeP_Btn = bindVolumeP_Btn.Text
        My.Settings.Save()

    End Sub

#End Region

#Region "Volume -"

    Private Sub bindVolumeM_Btn_KeyDown(sender As Object, e As KeyEventArgs) Handles bindVolumeM_Btn.KeyDown

        '// ACTION VISIBLE 
        'Je me sers du bouton "bindVolumeM_Btn" pour lui savoir qu'une donnée lui sera envoyé
        'Je nettoie le bouton
        bindVolumeM_Btn.Text = ""

        '// ACTION INVISIBLE
        'Je nettoie aussi le bouton ici afin de lui envoyé la nouvelle configuration choisi
        VolumeM_Btn.Text = ""
        VolumeM_Btn.Text = e.KeyValue

        'Je sauvegarde les derniers changements effectués dans les paramètres "Invisible"
        My.Settings.val_VolumeM_Btn = e.KeyValue
        My.Settings.Save()

    End Sub

    Private Sub bindVolumeM_Btn_TextChanged(sender As Object, e As EventArgs) Handles bindVolumeM_Btn.TextChanged

        'Je sauvegarde les derniers changements effectués dans les paramètres "Visible"
        'uniquement si le clavier est reconfiguré
        My.Settings.val_stringVolumeM_Btn = bindVolumeM_Btn.Text
        My.Settings.Save()

    End Sub

#End Region
    '/////////////////////////////////////////////////////////////////////////////////////////////

#End Region

#Region "Lecture à partir de la listbox"
    Private Sub ListSong_Lsb_Click(sender As Object, e As EventArgs) Handles ListSong_Lsb.Click

        '/////////////////////////////////////////////////////////////////////////////////////////////
        '/////////////////////////////////////////// ACTION VARIABLE /////////////////////////////////
        ' On ajuste NumSong avec l'index choisi
        ' SelectedIndex is -1 when the click selects nothing. PlayCurrentSong does not correct
        ' negative values, so that case ends in its catch.
        NumSong = ListSong_Lsb.SelectedIndex

        '/////////////////////////////////////////////////////////////////////////////////////////////
        '/////////////////////////////////////////// ACTION VARIABLE /////////////////////////////////
        'J'exécute la sous-routine "PlayCurrentSong" afin de lancer la lecture du morceau
        PlayCurrentSong()


        '/////////////////////////////////////////////////////////////////////////////////////////////


    End Sub

    ''' <summary>
    ''' Required because the designer sets DrawMode to OwnerDrawFixed; without this handler the
    ''' items are not painted.
    ''' </summary>
    Private Sub ListSong_Lsb_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ListSong_Lsb.DrawItem
        Try

            'Draws the background color
            e.DrawBackground()

            ' Selected rows get a green fill over the default background.
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                e.Graphics.FillRectangle(Brushes.Green, e.Bounds)
            End If

            'Draws the text
            Using sb As New SolidBrush(e.ForeColor)
                ' e.Index is -1 when there is no item to draw; Items(-1) then throws and the empty
                ' Catch swallows it.
                e.Graphics.DrawString(ListSong_Lsb.GetItemText(ListSong_Lsb.Items(e.Index)), e.Font, sb, e.Bounds)
            End Using

            'If the ListBox has focus, draw a focus rectangle around the selected item.
            e.DrawFocusRectangle()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Alert Error"
    '///////////////////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////// AJOUT ERROR LOG ///////////////////////////////
    'Ajout d'un fichier pour les erreurs d'utilisation...
    Public Function AlertERROR(ByVal numERROR As String, ByVal NotifERROR As String) As String

        'Je place dans la fonction le numéro d'erreur...
        AlertERROR = numERROR

        'Je crée un fichier et je demande à celui-ci de s'ajouter en fin de ligne
        Dim ios = File.AppendText(Application.StartupPath + "\" + "errorFile.log")

        ' Appends one dashed block per error to errorFile.log beside the executable, and
        ' AppendText creates the file on first use. The function returns numERROR unchanged.
        ios.Write("----------------------------------------------------------------------------------")
        ios.WriteLine()

        'Je liste l'heure et la date de la génération du fichier Log...
        'Je donne l'état sur le lieu du plantage pour avoir un recoupement sur celui-ci...
        'Je donne le message de plantage sur lequel je vais avoir à travailler...
        ios.Write("Date: [ " & Date.Now & " ] | SonGame" & " - " & "Main_Frm")
        ios.WriteLine()
        ios.Write("Error section [ " & numERROR & " ]")
        ios.WriteLine()
        ' vbCrLf puts the message on its own line under its heading.
        ios.Write("Error message:" & vbCrLf & NotifERROR)
        ios.WriteLine()

        'Je sauvegarde les changements effectués...
        ios.Write("----------------------------------------------------------------------------------")
        ios.WriteLine()
        ios.Close()

        'Je résume la fonction...
        Return AlertERROR

    End Function

#End Region

End Class
