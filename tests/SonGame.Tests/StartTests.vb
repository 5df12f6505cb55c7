Imports System.IO
Imports Xunit

Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub FirstStartShowsOnlyTheLanguageButtons()
        ' Without start.txt the form waits for a language choice and keeps the panel hidden.
        Dim form = StartForm()

        Assert.True(form.LangFR_Btn.Visible)
        Assert.True(form.LangEN_Btn.Visible)
        Assert.False(form.ControlFormPanelAll.Visible)
    End Sub

    <Theory>
    <InlineData(False, "Lecture", "Précédent", "Binding clavier", "Répertoire de son", "Fichiers audio chargés [ 1 ]")>
    <InlineData(True, "Play", "Previous", "Binding keyboard", "Sound folder", "Audio files loaded [ 1 ]")>
    Public Sub ChoosingALanguageSetsItsTextsShowsThePanelAndCreatesStartTxt(english As Boolean, play As String, previous As String, binding As String, folderButton As String, status As String)
        Dim folder = FolderWith(60000, "a.wav")
        ' The folder is saved before the form starts, so the language choice loads it and lists
        ' its one file.
        Settings.cnf_ChoiceRepSav = folder
        Dim form = StartForm()

        ' False clicks the French button and True the English one.
        If english Then form.LangEN_Btn.PerformClick() Else form.LangFR_Btn.PerformClick()

        Assert.Equal(play, form.Label1.Text)
        Assert.Equal(previous, form.Label6.Text)
        Assert.Equal(binding, form.ConfigBind_Btn.Text)
        Assert.Equal(folderButton, form.OpenRepSong_Btn.Text)
        Assert.True(form.ControlFormPanelAll.Visible)
        Assert.False(form.LangFR_Btn.Visible)
        Assert.Equal(folder, form.RepSongSelect_Txt.Text)
        Assert.Equal({"a.wav"}, form.ListSong_Lsb.Items.Cast(Of String)())
        Assert.Equal(status, form.NbrSongCharger_Lbl.Text)
        Assert.True(File.Exists(StartTxt))
        ' OpenWrite fails if start.txt is still held open without write sharing, so this checks
        ' that the file was left closed.
        File.OpenWrite(StartTxt).Close()
    End Sub

    <Fact>
    Public Sub WithStartTxtAFormGoesStraightToThePanelInTheSavedLanguage()
        ' With language 1 the English texts are shown.
        Dim form = StartAgain(FolderWith(60000, "a.wav"), language:=1)

        Assert.True(form.ControlFormPanelAll.Visible)
        Assert.False(form.LangEN_Btn.Visible)
        Assert.Equal("Play", form.Label1.Text)
        Assert.Equal("Audio files loaded [ 1 ]", form.NbrSongCharger_Lbl.Text)
    End Sub

    <Fact>
    Public Sub SettingsSavedByALanguageChoiceAreReadBackWhole()
        Settings.cnf_ChoiceRepSav = FolderWith(60000, "a.wav")
        StartForm().LangEN_Btn.PerformClick()

        ' Reload reads the file written when the language was chosen. val_Lecture_EN,
        ' val_BtnBinding_EN and val_Play_Btn were never assigned in this test, so this checks that
        ' values left at their defaults were written too.
        Settings.Reload()

        Assert.Equal(1, Settings.val_ChoiceLangue)
        Assert.Equal("Play", Settings.val_Lecture_EN)
        Assert.Equal("Binding keyboard", Settings.val_BtnBinding_EN)
        Assert.Equal(96, Settings.val_Play_Btn)
    End Sub

End Class
