Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' The tests share one process, one start.txt and one settings file: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts with the settings at their defaults, no start.txt and no errorFile.log; the
''' forms it starts are closed at its end.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        File.Delete(StartTxt)
        File.Delete(ErrorLog)
        ' Mono keeps this process's user settings in <local data>/<company>/SonGame.Tests_<evidence>/.
        Dim localData = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        For Each company In Directory.GetDirectories(localData)
            For Each settingsFolder In Directory.GetDirectories(company, "SonGame.Tests_*")
                Directory.Delete(settingsFolder, True)
            Next
        Next
        Settings.Reload()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Started
            Player(form).controls.stop()
            If Not form.IsDisposed Then form.Close()
            form.Dispose()
        Next
        Started.Clear()
        For Each folder In Folders
            Directory.Delete(folder, True)
        Next
        Folders.Clear()
        File.Delete(StartTxt)
        File.Delete(ErrorLog)
    End Sub

End Class

Friend Module Harness

    Friend ReadOnly Started As New List(Of Main_Frm)
    Friend ReadOnly Folders As New List(Of String)

    Friend ReadOnly Property Settings As Global.SonGame.My.MySettings
        Get
            Return Global.SonGame.My.MySettings.Default
        End Get
    End Property

    Friend ReadOnly Property StartTxt As String = Path.Combine(Application.StartupPath, "start.txt")
    Friend ReadOnly Property ErrorLog As String = Path.Combine(Application.StartupPath, "errorFile.log")

    ''' <summary>A new folder holding these files; WAV files last the given time.</summary>
    Friend Function FolderWith(milliseconds As Integer, ParamArray names() As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Folders.Add(folder)
        For Each name In names
            If name.ToLower().EndsWith(".wav") Then
                WriteWav(Path.Combine(folder, name), milliseconds)
            Else
                File.WriteAllText(Path.Combine(folder, name), "not audio")
            End If
        Next
        Return folder
    End Function

    ' 8-bit mono at 1000 samples a second: one data byte a millisecond.
    Private Sub WriteWav(path As String, milliseconds As Integer)
        Using w As New BinaryWriter(File.Create(path))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + milliseconds) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(1000) : w.Write(1000)
            w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(milliseconds) : w.Write(New Byte(milliseconds - 1) {})
        End Using
    End Sub

    ''' <summary>Starts the main form as the program does: a new Main_Frm, shown.</summary>
    Friend Function StartForm() As Main_Frm
        Dim form As New Main_Frm()
        Started.Add(form)
        form.Show()
        Pump(100)
        Return form
    End Function

    ''' <summary>Starts the form on a later run: start.txt present, this folder and language saved.</summary>
    Friend Function StartAgain(folder As String, Optional language As Integer = 1) As Main_Frm
        File.WriteAllText(StartTxt, "")
        Settings.cnf_ChoiceRepSav = folder
        Settings.val_ChoiceLangue = language
        Return StartForm()
    End Function

    ''' <summary>The player's states, from now on, as its PlayStateChange events give them.</summary>
    Friend Function StatesOf(form As Main_Frm) As List(Of Integer)
        Dim states As New List(Of Integer)
        AddHandler Player(form).PlayStateChange, Sub(state As Integer) states.Add(state)
        Return states
    End Function

    Friend Function Player(form As Main_Frm) As WMPLib.WindowsMediaPlayer
        Return CType(GetType(Main_Frm).GetField("_axPlayerWMP", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), WMPLib.WindowsMediaPlayer)
    End Function

    ''' <summary>The URL the player is given for this row of the list.</summary>
    Friend Function UrlOfRow(form As Main_Frm, row As Integer) As String
        Return form.RepSongSelect_Txt.Text & "\" & form.ListSong_Lsb.Items(row).ToString()
    End Function

    Friend Function PumpUntil(done As Func(Of Boolean), milliseconds As Integer) As Boolean
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do Until done() OrElse DateTime.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return done()
    End Function

    Friend Sub Pump(milliseconds As Integer)
        PumpUntil(Function() False, milliseconds)
    End Sub

    Friend Sub ClickRow(form As Main_Frm, row As Integer)
        Dim bounds = form.ListSong_Lsb.GetItemRectangle(row)
        Dim point = form.ListSong_Lsb.PointToScreen(New Point(bounds.X + 10, bounds.Y + bounds.Height \ 2))
        Xdotool($"mousemove {point.X} {point.Y} click 1")
        Pump(300)
    End Sub

    ''' <summary>
    ''' Holds an X key down while the form polls, with the pointer on the root window so that no
    ''' window of the program takes the key, as when a game has the focus.
    ''' </summary>
    Friend Sub Press(key As String, Optional holdMilliseconds As Integer = 350)
        Xdotool("mousemove 0 0 keydown " & key)
        Pump(holdMilliseconds)
        Xdotool("keyup " & key)
        Pump(250)
    End Sub

    ''' <summary>Types a key into the form's focused box.</summary>
    Friend Sub Type(form As Main_Frm, key As String)
        Dim point = form.PointToScreen(New Point(form.ClientSize.Width \ 2, form.ClientSize.Height \ 2))
        Xdotool($"mousemove {point.X} {point.Y} key {key}")
        Pump(300)
    End Sub

    Private Sub Xdotool(arguments As String)
        Using run = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False})
            run.WaitForExit()
        End Using
    End Sub

End Module
