Imports System.IO
Imports Xunit

Public Class PlayingTests
    Inherits FormTest

    <Fact>
    Public Sub TheSavedFolderIsListedWithOnlyTheFourAudioSpellings()
        ' Only names ending in exactly .wav, .WAV, .mp3 or .MP3 are listed. The mixed-case .Mp3
        ' and .Wav, the text file and the name with no dot are left out.
        Dim folder = FolderWith(60000, "a.wav", "B.WAV", "c.mp3", "D.MP3", "e.Mp3", "f.Wav", "notes.txt", "nodot")

        Dim form = StartAgain(folder)

        Assert.Equal(folder, form.RepSongSelect_Txt.Text)
        ' Sorting ordinally keeps the assert independent of the order in which the folder lists
        ' its files; capitals sort before lower case.
        Assert.Equal({"B.WAV", "D.MP3", "a.wav", "c.mp3"}, form.ListSong_Lsb.Items.Cast(Of String)().OrderBy(Function(name) name, StringComparer.Ordinal))
        Assert.Equal("Audio files loaded [ 4 ]", form.NbrSongCharger_Lbl.Text)
    End Sub

    <Fact>
    Public Sub ClickingARowPlaysThatFileOfTheFolderAndSelectsIt()
        Dim folder = FolderWith(60000, "a.wav", "b.wav", "c.wav")
        Dim form = StartAgain(folder)
        Dim states = StatesOf(form)

        ' The real pointer click on row 1 plays the folder and the item name joined by a
        ' backslash, and it raises only state 3.
        ClickRow(form, 1)

        Assert.Equal(folder & "\" & form.ListSong_Lsb.Items(1).ToString(), Player(form).URL)
        Assert.True(File.Exists(Path.Combine(folder, form.ListSong_Lsb.Items(1).ToString())))
        Assert.Equal(1, form.ListSong_Lsb.SelectedIndex)
        Assert.Equal({3}, states)
    End Sub

    <Fact>
    Public Sub WhenATrackEndsTheNextPlaysAndAfterTheLastTheFirst()
        ' Tracks of 300 ms end well within each 3000 ms wait. Starting at the last row, the end of
        ' a track moves on to row 0, then to row 1.
        Dim form = StartAgain(FolderWith(300, "a.wav", "b.wav", "c.wav"))

        ClickRow(form, 2)

        Assert.True(PumpUntil(Function() Player(form).URL = UrlOfRow(form, 0), 3000))
        Assert.True(PumpUntil(Function() Player(form).URL = UrlOfRow(form, 1), 3000))
        Assert.Equal(1, form.ListSong_Lsb.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ClosingSavesTheTrackAndTheNextStartPlaysIt()
        Dim folder = FolderWith(60000, "a.wav", "b.wav", "c.wav")
        Dim form = StartAgain(folder)
        ClickRow(form, 2)

        ' Closing saves the index of the row played, 2. Reload reads it back before the second
        ' form starts.
        form.Close()
        Settings.Reload()
        Assert.Equal(2, Settings.val_NumSongSave)
        ' start.txt and the saved folder are still in place from the first start.
        form = StartForm()
        Press("KP_0")

        Assert.Equal(UrlOfRow(form, 2), Player(form).URL)
    End Sub

    <Fact>
    Public Sub ASavedTrackPastTheEndOfAShorterListWrapsToTheFirst()
        ' A saved index of 5 against a list of two rows makes play fall back to row 0.
        Settings.val_NumSongSave = 5
        Dim form = StartAgain(FolderWith(60000, "a.wav", "b.wav"))

        Press("KP_0")

        Assert.Equal(UrlOfRow(form, 0), Player(form).URL)
    End Sub

    <Fact>
    Public Sub AFolderThatIsGoneAppendsADashedBlockToErrorFileLog()
        ' This names a folder under the temp path that is never created, so loading it fails.
        StartAgain(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))

        Dim lines = File.ReadAllLines(ErrorLog)

        ' The block is framed by two lines of 82 dashes, with the date, the section ChargeRepSong
        ' and the message heading between them.
        Assert.Equal(New String("-"c, 82), lines.First())
        Assert.StartsWith("Date: [ ", lines(1))
        Assert.Equal("Error section [ ChargeRepSong ]", lines(2))
        Assert.Equal("Error message:", lines(3))
        Assert.Equal(New String("-"c, 82), lines.Last())
    End Sub

End Class
