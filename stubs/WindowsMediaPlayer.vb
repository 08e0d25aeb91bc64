' Stand-in for the Windows Media Player control (AxWMPLib and WMPLib), which needs COM and Windows.
' It plays no sound: it keeps the state, volume and position that the player would, the position
' runs with the clock while playing, and the track's length is read from the file with TagLibSharp.
Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Class WMPSettings
        Public Property autoStart As Boolean = True
        Public Property volume As Integer = 50
    End Class

    Public Class WMPMedia
        Public Property duration As Double
    End Class

    Public Class WMPControls
        Private ReadOnly player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            If player.URL <> "" Then player.SetState(WMPPlayState.wmppsPlaying, currentPosition)
        End Sub

        Public Sub pause()
            If player.playState = WMPPlayState.wmppsPlaying Then player.SetState(WMPPlayState.wmppsPaused, currentPosition)
        End Sub

        Public Sub [stop]()
            If player.URL <> "" Then player.SetState(WMPPlayState.wmppsStopped, 0)
        End Sub

        ' Seconds from the start of the track.
        Public Property currentPosition As Double
            Get
                Return player.Position()
            End Get
            Set(ByVal value As Double)
                player.SetState(player.playState, Math.Max(0, Math.Min(value, player.currentMedia.duration)))
            End Set
        End Property
    End Class
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private startposition As Double
        Private ReadOnly clock As New Diagnostics.Stopwatch
        Private path As String = ""

        Public ReadOnly Property Ctlcontrols As WMPLib.WMPControls
        Public ReadOnly Property settings As New WMPLib.WMPSettings
        Public ReadOnly Property currentMedia As New WMPLib.WMPMedia
        ' The control's saved designer state; this stand-in has none to restore.
        Public Property OcxState As AxHost.State

        Public Sub New()
            Ctlcontrols = New WMPLib.WMPControls(Me)
        End Sub

        ' Opens the file; it plays at once only when settings.autoStart is True.
        Public Property URL As String
            Get
                Return path
            End Get
            Set(ByVal value As String)
                path = If(value, "")
                currentMedia.duration = 0
                Try
                    Using file As TagLib.File = TagLib.File.Create(path)
                        currentMedia.duration = file.Properties.Duration.TotalSeconds
                    End Using
                Catch ex As Exception
                End Try
                SetState(If(path = "", WMPLib.WMPPlayState.wmppsUndefined, WMPLib.WMPPlayState.wmppsStopped), 0)
                If settings.autoStart Then Ctlcontrols.play()
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Position()
                Return state
            End Get
        End Property

        Friend Sub SetState(ByVal newstate As WMPLib.WMPPlayState, ByVal position As Double)
            state = newstate
            startposition = position
            clock.Reset()
            If state = WMPLib.WMPPlayState.wmppsPlaying Then clock.Start()
        End Sub

        ' The position now; a track that has played to its end is stopped.
        Friend Function Position() As Double
            Dim now As Double = startposition + clock.Elapsed.TotalSeconds
            If state = WMPLib.WMPPlayState.wmppsPlaying AndAlso now >= currentMedia.duration Then
                SetState(WMPLib.WMPPlayState.wmppsStopped, 0)
                Return 0
            End If
            Return now
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
