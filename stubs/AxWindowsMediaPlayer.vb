' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), which needs COM and Windows.
' It holds only the members that frmmusicplayer uses. It makes no sound: it reads each file's
' length with TagLibSharp and runs a clock that plays, pauses, stops and seeks through that length.
Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private mediaUrl As String = ""
        Public Property OcxState As System.Windows.Forms.AxHost.State
        ' Nothing while no file is loaded.
        Public ReadOnly Property currentMedia As Media
        Public ReadOnly Property Ctlcontrols As New PlayerControls(Me)
        Public ReadOnly Property settings As New Settings
        Public ReadOnly Property currentPlaylist As New Playlist

        ' Setting URL loads that file and plays it from the start; an empty URL unloads it.
        Public Property URL As String
            Get
                Return mediaUrl
            End Get
            Set(ByVal value As String)
                mediaUrl = If(value, "")
                _currentMedia = Nothing
                currentPlaylist.items.Clear()
                Ctlcontrols.stop()
                If mediaUrl = "" Then Return
                _currentMedia = New Media(mediaUrl)
                currentPlaylist.items.Add(_currentMedia)
                Ctlcontrols.play()
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Media
        Public ReadOnly name As String
        Public ReadOnly duration As Double

        Public Sub New(ByVal url As String)
            name = System.IO.Path.GetFileNameWithoutExtension(url)
            Try
                Using file = TagLib.File.Create(url)
                    duration = file.Properties.Duration.TotalSeconds
                End Using
            Catch ex As Exception
                ' Not a readable media file: it has no length.
            End Try
        End Sub

        Public ReadOnly Property durationString As String
            Get
                Return TimeString(duration)
            End Get
        End Property

        Friend Shared Function TimeString(ByVal seconds As Double) As String
            Return TimeSpan.FromSeconds(Math.Floor(seconds)).ToString("mm\:ss")
        End Function
    End Class

    ' The transport: a clock in seconds that runs while playing.
    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer
        Private ReadOnly clock As New Stopwatch
        Private offset As Double

        Public Sub New(ByVal player As AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            clock.Start()
        End Sub

        Public Sub pause()
            offset = currentPosition
            clock.Reset()
        End Sub

        Public Sub [stop]()
            offset = 0
            clock.Reset()
        End Sub

        Public Property currentPosition As Double
            Get
                Dim position = offset + clock.Elapsed.TotalSeconds
                If clock.IsRunning And position >= length() Then
                    [stop]()
                    Return 0
                End If
                Return position
            End Get
            Set(ByVal value As Double)
                offset = Math.Max(0, Math.Min(value, length()))
                If clock.IsRunning Then clock.Restart()
            End Set
        End Property

        ' The loaded file's length, or 0 while none is loaded.
        Private Function length() As Double
            Return If(player.currentMedia Is Nothing, 0, player.currentMedia.duration)
        End Function

        Public ReadOnly Property currentPositionString As String
            Get
                Return Media.TimeString(currentPosition)
            End Get
        End Property
    End Class

    Public Class Settings
        Public Property volume As Integer
        Public Property balance As Integer
    End Class

    Public Class Playlist
        Friend ReadOnly items As New List(Of Media)

        Public Sub removeItem(ByVal item As Media)
            items.Remove(item)
        End Sub
    End Class

End Namespace
