' Stand-in for the Windows Media Player control (AxWMPLib.AxWindowsMediaPlayer and
' WMPLib.WMPPlayState), with only the members that the KMP calls. It puts out no sound and shows
' no picture: assigning URL loads that file and plays it, as the real control does with autoStart.
Namespace WMPLib
    ''' <summary>
    ''' Only five of the library's WMPPlayState members are here; the real enum also has states such
    ''' as buffering and media ended, which this stub never reports.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsReady = 10
    End Enum

    Public Class IWMPMedia
        Private ReadOnly player As ClockPlayer

        Friend Sub New(player As ClockPlayer)
            Me.player = player
        End Sub

        Public ReadOnly Property duration As Double
            Get
                Return player.Duration
            End Get
        End Property
    End Class

    Public Class IWMPControls
        Private ReadOnly player As ClockPlayer

        Friend Sub New(player As ClockPlayer)
            Me.player = player
            currentItem = New IWMPMedia(player)
        End Sub

        Public ReadOnly Property currentItem As IWMPMedia

        Public Property currentPosition As Double
            Get
                Return player.Position
            End Get
            Set(value As Double)
                player.Position = value
            End Set
        End Property

        Public Sub play()
            player.Play()
        End Sub

        Public Sub pause()
            player.Pause()
        End Sub
    End Class

    Public Class IWMPSettings
        Private ReadOnly player As ClockPlayer
        Private volumeLevel As Integer = 100

        Friend Sub New(player As ClockPlayer)
            Me.player = player
        End Sub

        Public Property mute As Boolean

        ''' <summary>0 to 100; a value outside is held at the nearer end.</summary>
        Public Property volume As Integer
            Get
                Return volumeLevel
            End Get
            Set(value As Integer)
                volumeLevel = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        ''' <summary>
        ''' This stub knows only the "loop" mode; other modes the real control supports, such as
        ''' "shuffle", always read False here.
        ''' </summary>
        Public Function getMode(modeName As String) As Boolean
            Return modeName.ToLower() = "loop" AndAlso player.Looping
        End Function

        Public Sub setMode(modeName As String, value As Boolean)
            ' Setting any mode other than "loop" is ignored in this stub.
            If modeName.ToLower() = "loop" Then player.Looping = value
        End Sub
    End Class
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control

        Private ReadOnly player As New ClockPlayer
        Private mediaUrl As String = ""

        Public Sub New()
            Ctlcontrols = New WMPLib.IWMPControls(player)
            currentMedia = New WMPLib.IWMPMedia(player)
            settings = New WMPLib.IWMPSettings(player)
        End Sub

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia
        Public ReadOnly Property settings As WMPLib.IWMPSettings
        Public Property fullScreen As Boolean

        Public Property URL As String
            Get
                Return mediaUrl
            End Get
            Set(value As String)
                mediaUrl = value
                player.Load(value)
                player.Play()
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                If Not player.IsLoaded Then Return WMPLib.WMPPlayState.wmppsUndefined
                If player.IsPlaying Then Return WMPLib.WMPPlayState.wmppsPlaying
                If player.IsPaused Then Return WMPLib.WMPPlayState.wmppsPaused
                Return WMPLib.WMPPlayState.wmppsStopped
            End Get
        End Property

        Public Sub close()
            player.Unload()
        End Sub
    End Class
End Namespace
