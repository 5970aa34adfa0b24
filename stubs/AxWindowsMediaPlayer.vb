' Stand-in for AxWMPLib.AxWindowsMediaPlayer, the Windows Media Player ActiveX control, which needs
' COM and is not to be had here. It shows and plays nothing, but keeps the player's state from its
' input: on URL it reads a local file's length, title and artist (TagLibSharp), takes an address's
' name from the address, runs its position on with the clock while playing, and raises
' PlayStateChange as the state changes, MediaEnded when the position reaches the length.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsMediaEnded = 8
        wmppsTransitioning = 9
    End Enum
End Namespace

Namespace AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler

        Private _url As String = String.Empty
        Private _playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private ReadOnly _controls As PlayerControls
        Private WithEvents EndTimer As New Timer With {.Interval = 100}

        Public Sub New()
            _controls = New PlayerControls(Me)
        End Sub

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Setting an address loads that media and starts it, as autoStart does.
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                _url = value
                currentMedia = New PlayerMedia(value)
                _controls.Position = 0
                ChangeState(WMPLib.WMPPlayState.wmppsTransitioning)
                _controls.play()
            End Set
        End Property

        Public Property currentMedia As PlayerMedia = New PlayerMedia(String.Empty)

        Public ReadOnly Property Ctlcontrols As PlayerControls
            Get
                Return _controls
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return _playState
            End Get
        End Property

        Public ReadOnly Property settings As New PlayerSettings
        Public Property fullScreen As Boolean
        Public Property stretchToFit As Boolean

        Friend Sub ChangeState(ByVal state As WMPLib.WMPPlayState)
            _playState = state
            EndTimer.Enabled = (state = WMPLib.WMPPlayState.wmppsPlaying)
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(state))
        End Sub

        ' At the end the media reports MediaEnded, then stops unless a handler has moved on.
        Private Sub EndTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles EndTimer.Tick
            If currentMedia.duration > 0 AndAlso _controls.currentPosition >= currentMedia.duration Then
                ChangeState(WMPLib.WMPPlayState.wmppsMediaEnded)
                If _playState = WMPLib.WMPPlayState.wmppsMediaEnded Then _controls.stop()
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then EndTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class PlayerControls
        Private ReadOnly Player As AxWindowsMediaPlayer
        Private ReadOnly Clock As New Stopwatch
        Friend Position As Double

        Friend Sub New(ByVal player As AxWindowsMediaPlayer)
            Me.Player = player
        End Sub

        ' Seconds from the start; while playing it runs on with the clock, up to the length.
        Public Property currentPosition As Double
            Get
                Dim now As Double = Position + Clock.Elapsed.TotalSeconds
                If Player.currentMedia.duration > 0 Then now = Math.Min(now, Player.currentMedia.duration)
                Return now
            End Get
            Set(ByVal value As Double)
                Position = value
                If Clock.IsRunning Then Clock.Restart() Else Clock.Reset()
            End Set
        End Property

        Public Sub play()
            If Player.URL = String.Empty Then Return
            Clock.Restart()
            Player.ChangeState(WMPLib.WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause()
            If Player.playState <> WMPLib.WMPPlayState.wmppsPlaying Then Return
            Position = currentPosition
            Clock.Reset()
            Player.ChangeState(WMPLib.WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            Position = 0
            Clock.Reset()
            Player.ChangeState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub
    End Class

    Public Class PlayerMedia
        Public ReadOnly sourceURL As String
        Public ReadOnly duration As Double
        Private ReadOnly Info As New Dictionary(Of String, String)

        Friend Sub New(ByVal url As String)
            sourceURL = url
            If IO.File.Exists(url) Then
                Try
                    Using file As TagLib.File = TagLib.File.Create(url)
                        duration = file.Properties.Duration.TotalSeconds
                        Info("Title") = file.Tag.Title
                        Info("Author") = If(file.Tag.FirstPerformer, file.Tag.FirstAlbumArtist)
                    End Using
                Catch ex As Exception
                    ' Not media that TagLib reads: no length and no tags, as for an address.
                End Try
            End If
        End Sub

        ' An attribute the media lacks comes back empty.
        Public Function getItemInfo(ByVal name As String) As String
            Dim value As String = Nothing
            Info.TryGetValue(name, value)
            Return If(value, String.Empty)
        End Function
    End Class

    Public Class PlayerSettings
        Public Property volume As Integer = 50
        Public Property mute As Boolean
    End Class
End Namespace
