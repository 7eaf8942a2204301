' Stand-in part: the plain player behind the Windows Media Player and libZPlay stand-ins. It puts
' out no sound. The length of a title comes from the file itself through TagLibSharp, and the
' position follows the clock while the title plays.
Friend Class ClockPlayer
    Public Looping As Boolean
    Private length As Double
    Private loaded As Boolean
    Private playing As Boolean
    Private paused As Boolean
    Private startPosition As Double
    Private started As DateTime

    Public Sub Load(fileName As String)
        Try
            Using file = TagLib.File.Create(fileName)
                length = file.Properties.Duration.TotalSeconds
            End Using
        Catch ex As Exception
            ' A missing or unreadable file has no length, so it ends at once.
            length = 0
        End Try
        loaded = True
        [Stop]()
    End Sub

    Public Sub Unload()
        loaded = False
        [Stop]()
    End Sub

    Public Sub Play()
        If loaded AndAlso Not IsPlaying Then
            started = DateTime.Now
            playing = True
            paused = False
        End If
    End Sub

    Public Sub Pause()
        If IsPlaying Then
            startPosition = Position
            playing = False
            paused = True
        End If
    End Sub

    Public Sub [Stop]()
        playing = False
        paused = False
        startPosition = 0
    End Sub

    Public ReadOnly Property Duration As Double
        Get
            Return If(loaded, length, 0)
        End Get
    End Property

    Public ReadOnly Property IsLoaded As Boolean
        Get
            Return loaded
        End Get
    End Property

    Public ReadOnly Property IsPaused As Boolean
        Get
            Return paused
        End Get
    End Property

    Public ReadOnly Property IsPlaying As Boolean
        Get
            ' Reading the position first lets a title that has reached its end stop or start over.
            Dim seconds = Position
            Return playing
        End Get
    End Property

    ''' <summary>Seconds from the start. At the end a looping title starts over; any other stops.</summary>
    Public Property Position As Double
        Get
            If Not playing Then Return startPosition
            Dim seconds = startPosition + (DateTime.Now - started).TotalSeconds
            If seconds < length Then Return seconds
            If Looping AndAlso length > 0 Then
                startPosition = seconds Mod length
                started = DateTime.Now
                Return startPosition
            End If
            [Stop]()
            Return 0
        End Get
        Set(value As Double)
            If Not loaded Then Exit Property
            startPosition = Math.Max(0, Math.Min(value, length))
            started = DateTime.Now
        End Set
    End Property
End Class
