' Stand-in for the Windows Media Player COM player object (not on these machines). It keeps the
' player's state, media, clock, volume and mute, and fires PlayStateChange to every attached
' _WMPOCXEvents sink; it decodes nothing and makes no sound.
Imports System.IO

Namespace WMPLib

Public Enum WMPPlayState
    wmppsUndefined = 0
    wmppsStopped = 1
    wmppsPaused = 2
    wmppsPlaying = 3
    wmppsScanForward = 4
    wmppsScanReverse = 5
    wmppsMediaEnded = 8
End Enum

Public Class WindowsMediaPlayer
    Private ReadOnly sinks As New List(Of _WMPOCXEvents)
    ' Ticks on the UI thread, so the end of the media is reported where the handlers run.
    Private WithEvents endTimer As New System.Windows.Forms.Timer With {.Interval = 100}
    Private ReadOnly clock As New Stopwatch
    ' Seconds of media per second of clock: 1 playing, 5 and -5 scanning, 0 otherwise.
    Private rate As Integer
    Private startPosition As Double
    Private _URL As String = ""

    Public ReadOnly Property playState As WMPPlayState = WMPPlayState.wmppsUndefined
    Public ReadOnly Property currentMedia As WMPMedia
    Public ReadOnly Property settings As New WMPSettings
    Public ReadOnly Property Ctlcontrols As WMPControls

    Public Sub New()
        Ctlcontrols = New WMPControls(Me)
    End Sub

    Public Sub Advise(ByVal sink As _WMPOCXEvents)
        sinks.Add(sink)
    End Sub

    ''' <summary>
    ''' Setting an address opens that media and starts it; an empty one closes the media.
    ''' </summary>
    Public Property URL As String
        Get
            Return _URL
        End Get
        Set(ByVal value As String)
            _URL = If(value, "")
            If _URL = "" Then
                _currentMedia = Nothing
                SetState(WMPPlayState.wmppsUndefined, 0, 0)
            Else
                _currentMedia = New WMPMedia(_URL)
                ' The stub goes straight to Playing and fires only that change, whereas the real
                ' player reports wmppsTransitioning first.
                SetState(WMPPlayState.wmppsPlaying, 1, 0)
            End If
        End Set
    End Property

    Friend Property currentPosition As Double
        Get
            Dim position As Double = Math.Max(0, startPosition + rate * clock.Elapsed.TotalSeconds)
            If currentMedia IsNot Nothing AndAlso currentMedia.duration > 0 Then position = Math.Min(position, currentMedia.duration)
            Return position
        End Get
        Set(ByVal value As Double)
            startPosition = value
            If rate = 0 Then clock.Reset() Else clock.Restart()
        End Set
    End Property

    Friend Sub SetState(ByVal newState As WMPPlayState, ByVal newRate As Integer, ByVal position As Double)
        rate = newRate
        currentPosition = position
        endTimer.Enabled = rate <> 0
        _playState = newState
        For Each sink In sinks.ToArray()
            sink.PlayStateChange(newState)
        Next
    End Sub

    Private Sub endTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles endTimer.Tick
        If currentMedia.duration > 0 AndAlso currentPosition >= currentMedia.duration Then
            SetState(WMPPlayState.wmppsMediaEnded, 0, currentMedia.duration)
            SetState(WMPPlayState.wmppsStopped, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Detaches every sink and stops the clock; the hosting control calls this when it is disposed.
    ''' </summary>
    Public Sub close()
        sinks.Clear()
        endTimer.Dispose()
        rate = 0
        clock.Reset()
    End Sub

    Friend Shared Function TimeString(ByVal seconds As Double) As String
        Dim whole As Integer = CInt(Math.Floor(seconds))
        Return String.Format("{0:00}:{1:00}", whole \ 60, whole Mod 60)
    End Function
End Class

Public Class WMPControls
    Private ReadOnly player As WindowsMediaPlayer

    Friend Sub New(ByVal player As WindowsMediaPlayer)
        Me.player = player
    End Sub

    Public Property currentPosition As Double
        Get
            Return player.currentPosition
        End Get
        Set(ByVal value As Double)
            player.currentPosition = value
        End Set
    End Property

    Public ReadOnly Property currentPositionString As String
        Get
            Return WindowsMediaPlayer.TimeString(player.currentPosition)
        End Get
    End Property

    Public Sub play()
        Move(WMPPlayState.wmppsPlaying, 1)
    End Sub

    Public Sub pause()
        Move(WMPPlayState.wmppsPaused, 0)
    End Sub

    Public Sub [stop]()
        If player.currentMedia IsNot Nothing Then player.SetState(WMPPlayState.wmppsStopped, 0, 0)
    End Sub

    Public Sub fastForward()
        Move(WMPPlayState.wmppsScanForward, 5)
    End Sub

    Public Sub fastReverse()
        Move(WMPPlayState.wmppsScanReverse, -5)
    End Sub

    Private Sub Move(ByVal newState As WMPPlayState, ByVal rate As Integer)
        If player.currentMedia IsNot Nothing Then player.SetState(newState, rate, player.currentPosition)
    End Sub

    Public Function isAvailable(ByVal item As String) As Boolean
        ' Any item other than "video" gives False here, unlike the real control, which also
        ' answers for items such as "play" and "stop".
        Return item = "video" AndAlso player.currentMedia IsNot Nothing AndAlso player.currentMedia.isVideo
    End Function
End Class

Public Class WMPMedia
    Private Shared ReadOnly VideoTypes() As String = {".avi", ".mpg", ".mpeg", ".wmv", ".mp4", ".mov", ".mkv"}

    Public ReadOnly Property sourceURL As String
    Public ReadOnly Property name As String
    ' Seconds; 0 where the length can't be read.
    Public ReadOnly Property duration As Double
    Friend ReadOnly Property isVideo As Boolean

    Friend Sub New(ByVal url As String)
        sourceURL = url
        name = Path.GetFileNameWithoutExtension(url)
        isVideo = Array.IndexOf(VideoTypes, Path.GetExtension(url).ToLowerInvariant()) >= 0
        ' Only WAV files get a length here. Any other format has duration 0, so it never reaches
        ' an end and never fires MediaEnded, unlike the real player, which reads the length of
        ' every format it can play.
        duration = WaveLength(url)
    End Sub

    Public ReadOnly Property durationString As String
        Get
            Return WindowsMediaPlayer.TimeString(duration)
        End Get
    End Property

    ''' <summary>
    ''' Length of a RIFF/WAVE file: the size of its data chunk over the byte rate of its fmt chunk.
    ''' </summary>
    Private Shared Function WaveLength(ByVal url As String) As Double
        Try
            Using reader As New BinaryReader(File.OpenRead(url))
                If ReadId(reader) <> "RIFF" Then Return 0
                reader.ReadInt32()
                If ReadId(reader) <> "WAVE" Then Return 0
                Dim byteRate As Integer
                Do While reader.BaseStream.Position + 8 <= reader.BaseStream.Length
                    Dim id As String = ReadId(reader)
                    Dim size As Integer = reader.ReadInt32()
                    Dim chunkEnd As Long = reader.BaseStream.Position + size + (size And 1)
                    If id = "data" Then Return If(byteRate > 0, size / byteRate, 0)
                    If id = "fmt " Then
                        reader.ReadBytes(8)
                        byteRate = reader.ReadInt32()
                    End If
                    reader.BaseStream.Position = chunkEnd
                Loop
            End Using
        Catch ex As Exception
        End Try
        Return 0
    End Function

    Private Shared Function ReadId(ByVal reader As BinaryReader) As String
        Return System.Text.Encoding.ASCII.GetString(reader.ReadBytes(4))
    End Function
End Class

Public Class WMPSettings
    Private _volume As Integer = 100

    ''' <summary>
    ''' Held to 0..100.
    ''' </summary>
    Public Property volume As Integer
        Get
            Return _volume
        End Get
        Set(ByVal value As Integer)
            _volume = Math.Max(0, Math.Min(100, value))
        End Set
    End Property

    Public Property mute As Boolean
End Class

End Namespace
