' Stand-in for the libZPlay player that the KMP uses to preview a title on a second sound card,
' with only the members that the KMP calls. It puts out no sound; it keeps the device number and
' the volume that it is given.
Namespace CALRETEC.libZPlay
    Public Enum TStreamFormat
        sfAutodetect
    End Enum

    Public Enum TTimeFormat
        tfSecond
    End Enum

    Public Enum TSeekMethod
        smFromBeginning
    End Enum

    Public Structure TStreamTime
        Public sec As Integer
    End Structure

    Public Structure TStreamInfo
        Public Length As TStreamTime
    End Structure

    Public Class ZPlay
        Private ReadOnly player As New ClockPlayer
        Private waveOutDevice As Integer
        Private leftVolume As Integer = 100
        Private rightVolume As Integer = 100

        Public Function OpenFile(fileName As String, format As TStreamFormat) As Boolean
            player.Load(fileName)
            Return player.Duration > 0
        End Function

        Public Sub GetStreamInfo(ByRef info As TStreamInfo)
            info.Length.sec = Math.Floor(player.Duration)
        End Sub

        Public Sub GetPosition(ByRef time As TStreamTime)
            time.sec = Math.Floor(player.Position)
        End Sub

        Public Function Seek(format As TTimeFormat, ByRef time As TStreamTime, method As TSeekMethod) As Boolean
            player.Position = time.sec
            Return player.IsLoaded
        End Function

        Public Function StartPlayback() As Boolean
            player.Play()
            Return player.IsLoaded
        End Function

        Public Function PausePlayback() As Boolean
            player.Pause()
            Return player.IsLoaded
        End Function

        Public Function StopPlayback() As Boolean
            player.Stop()
            Return True
        End Function

        Public Function SetPlayerVolume(left As Integer, right As Integer) As Boolean
            leftVolume = left
            rightVolume = right
            Return True
        End Function

        Public Function SetWaveOutDevice(device As Integer) As Boolean
            waveOutDevice = device
            Return True
        End Function
    End Class
End Namespace
