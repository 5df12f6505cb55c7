' Stand-in for Windows Media Player's COM control (WMPLib), which cannot be had off Windows.
' It plays no sound: it only keeps the states that SonGame's code runs through. play() raises
' PlayStateChange 3 (playing) and, once the file's length has passed, 8 (media ended), on the UI
' thread through a Windows Forms timer; stop() raises 1 and pause() 2. Each call writes one line
' to standard output so that a run can be followed.

Public Interface WindowsMediaPlayer
    Property URL As String
    ReadOnly Property settings As IWMPSettings
    ReadOnly Property controls As IWMPControls
    Event PlayStateChange(NewState As Integer)
End Interface

Public Interface IWMPSettings
    Property volume As Integer
End Interface

Public Interface IWMPControls
    Sub play()
    Sub [stop]()
    Sub pause()
End Interface

Public Class WindowsMediaPlayerClass
    Implements WindowsMediaPlayer, IWMPSettings, IWMPControls

    Public Event PlayStateChange(NewState As Integer) Implements WindowsMediaPlayer.PlayStateChange

    Private WithEvents EndTimer As New System.Windows.Forms.Timer

    Public Property URL As String = "" Implements WindowsMediaPlayer.URL
    Public Property volume As Integer = 50 Implements IWMPSettings.volume

    Public ReadOnly Property settings As IWMPSettings Implements WindowsMediaPlayer.settings
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property controls As IWMPControls Implements WindowsMediaPlayer.controls
        Get
            Return Me
        End Get
    End Property

    Public Sub play() Implements IWMPControls.play
        EndTimer.Stop()
        EndTimer.Interval = Math.Max(1, CInt(LengthInMilliseconds(URL)))
        Report("play")
        EndTimer.Start()
        RaiseEvent PlayStateChange(3)
    End Sub

    Public Sub [stop]() Implements IWMPControls.stop
        EndTimer.Stop()
        Report("stop")
        RaiseEvent PlayStateChange(1)
    End Sub

    Public Sub pause() Implements IWMPControls.pause
        EndTimer.Stop()
        Report("pause")
        RaiseEvent PlayStateChange(2)
    End Sub

    Private Sub EndTimer_Tick(sender As Object, e As EventArgs) Handles EndTimer.Tick
        EndTimer.Stop()
        Report("ended")
        RaiseEvent PlayStateChange(8)
    End Sub

    Private Sub Report(action As String)
        Console.WriteLine("WMPLib: " & action & " " & URL & " volume " & volume)
    End Sub

    ' A WAV lasts its data bytes over the byte rate of its header; any other file is taken as
    ' 128 kbit/s.
    Private Shared Function LengthInMilliseconds(path As String) As Double
        Using reader As New System.IO.BinaryReader(System.IO.File.OpenRead(path), System.Text.Encoding.ASCII)
            Dim byteRate As Integer = 0
            If reader.BaseStream.Length >= 12 AndAlso New String(reader.ReadChars(4)) = "RIFF" Then
                reader.ReadBytes(8)
                While reader.BaseStream.Position + 8 <= reader.BaseStream.Length
                    Dim chunk As New String(reader.ReadChars(4))
                    Dim size As Integer = reader.ReadInt32()
                    If chunk = "fmt " Then
                        reader.ReadBytes(8)
                        byteRate = reader.ReadInt32()
                        reader.ReadBytes(size - 12)
                    ElseIf chunk = "data" AndAlso byteRate > 0 Then
                        Return size * 1000.0 / byteRate
                    Else
                        reader.ReadBytes(size + (size And 1))
                    End If
                End While
            End If
            Return reader.BaseStream.Length * 8 / 128.0
        End Using
    End Function

End Class
