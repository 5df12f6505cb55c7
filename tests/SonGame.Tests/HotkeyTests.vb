Imports System.Reflection
Imports Xunit

''' <summary>
''' The default keys of the numeric keypad, pressed for real on the X display while no window of
''' the program has the keyboard: 0 play, . stop, 1 previous, 2 next, 3 pause, 4 volume -, 5 volume +.
''' </summary>
Public Class HotkeyTests
    Inherits FormTest

    ''' <summary>
    ''' Each test gets a new instance and so a new form. In VB a field initializer runs after the
    ''' base constructor, so FormTest has already reset the settings, start.txt and errorFile.log
    ''' when this form starts. The form starts as on a later run, over three WAV files of a minute
    ''' each, so no track ends and moves on by itself during a test.
    ''' </summary>
    Private ReadOnly Form As Main_Frm = StartAgain(FolderWith(60000, "a.wav", "b.wav", "c.wav"))

    <Fact>
    Public Sub PlayPlaysTheCurrentTrack()
        Dim states = StatesOf(Form)

        ' On a fresh start, KP_0 plays row 0, selects it and raises only state 3 (playing).
        Press("KP_0")

        Assert.Equal(UrlOfRow(Form, 0), Player(Form).URL)
        Assert.Equal(0, Form.ListSong_Lsb.SelectedIndex)
        Assert.Equal({3}, states)
    End Sub

    <Theory>
    <InlineData("KP_Decimal", 1)>
    <InlineData("KP_3", 2)>
    Public Sub StopAndPauseStopOrPauseThePlayer(key As String, state As Integer)
        ' A track is played first so that stop or pause acts on a playing player. The state list
        ' is made after this press, so the 3 it raises is not counted.
        Press("KP_0")
        Dim states = StatesOf(Form)

        Press(key)

        Assert.Equal({state}, states)
    End Sub

    <Fact>
    Public Sub NextStepsOnAndWrapsFromTheLastToTheFirst()
        ' From the start at row 0, one press reaches row 1. Two more pass row 2 and wrap back to
        ' row 0 of the three.
        Press("KP_2")
        Assert.Equal(UrlOfRow(Form, 1), Player(Form).URL)
        Press("KP_2")
        Press("KP_2")
        Assert.Equal(UrlOfRow(Form, 0), Player(Form).URL)
        Assert.Equal(0, Form.ListSong_Lsb.SelectedIndex)
    End Sub

    <Fact>
    Public Sub PreviousWrapsFromTheFirstToTheLastAndStepsBack()
        ' From row 0, previous wraps to row 2, the last of three. A second press steps back to row
        ' 1.
        Press("KP_1")
        Assert.Equal(UrlOfRow(Form, 2), Player(Form).URL)
        Press("KP_1")
        Assert.Equal(UrlOfRow(Form, 1), Player(Form).URL)
    End Sub

    <Fact>
    Public Sub VolumeKeysMoveByFiveAndTheLabelShowsThePlayersValue()
        ' The volume starts at 100 here, so KP_4 gives 95 and KP_5 gives 100 again.
        Press("KP_4")
        Assert.Equal(95, Player(Form).settings.volume)
        Assert.Equal("95", Form.valVolum_Lbl.Text)
        Press("KP_5")
        Assert.Equal("100", Form.valVolum_Lbl.Text)
    End Sub

    <Fact>
    Public Sub VolumeStaysWithinZeroAndAHundred()
        ' At 100, KP_5 leaves the volume at 100, its upper bound.
        Press("KP_5")
        Assert.Equal("100", Form.valVolum_Lbl.Text)

        ' This sets the form's private VolumSong field to 5 by reflection. One KP_4 then reaches
        ' 0, and a second must stay at 0 rather than go below it.
        GetType(Main_Frm).GetField("VolumSong", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Form, 5)
        Press("KP_4")
        Assert.Equal("0", Form.valVolum_Lbl.Text)
        Press("KP_4")
        Assert.Equal("0", Form.valVolum_Lbl.Text)
        Assert.Equal(0, Player(Form).settings.volume)
    End Sub

    <Fact>
    Public Sub AKeyHeldDownActsOnce()
        ' The key is held for 1000 ms instead of the default 350, yet the volume drops by five
        ' only once.
        Press("KP_4", holdMilliseconds:=1000)

        Assert.Equal("95", Form.valVolum_Lbl.Text)
    End Sub

    <Fact>
    Public Sub ARoundOfBindingStoresTheKeyWhichThenPlaysAndComesBackAtTheNextStart()
        ' Entering binding mode stops Timo, which must be off while keys are being bound, and
        ' enables the bind buttons.
        Form.ConfigBind_Btn.PerformClick()
        Assert.Equal("Ok", Form.ConfigBind_Btn.Text)
        Assert.False(Form.Timo.Enabled)
        Assert.True(Form.bindPlay_Btn.Enabled)

        Form.bindPlay_Btn.Focus()
        ' Typing p into the focused play bind box shows p on it and 80 on Play_Btn.
        Type(Form, "p")
        Assert.Equal("p", Form.bindPlay_Btn.Text)
        Assert.Equal("80", Form.Play_Btn.Text)

        ' Leaving binding mode turns Timo back on, after which a real press of p plays row 0.
        Form.ConfigBind_Btn.PerformClick()
        Assert.Equal("Binding keyboard", Form.ConfigBind_Btn.Text)
        Assert.True(Form.Timo.Enabled)
        Assert.False(Form.bindPlay_Btn.Enabled)
        Press("p")
        Assert.Equal(UrlOfRow(Form, 0), Player(Form).URL)

        ' Closing saves the bindings. Reload reads them from the settings file, so the new form
        ' starts from stored values rather than the ones held in memory.
        Form.Close()
        Settings.Reload()
        Dim again = StartForm()
        Assert.Equal("p", again.bindPlay_Btn.Text)
        Assert.Equal("80", again.Play_Btn.Text)
    End Sub

End Class
