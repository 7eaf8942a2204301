''' <summary>
''' The state that the windows share. Each flag holds the word its buttons switch on.
''' </summary>
Module SharedState
    Public aktuellversion_global As String = "1.0"

    Public beamermode As String = "No"
    Public mutemode As String = "NotMuted"
    Public playpause As String = "Play"
    Public playpause2 As String = "Play"
    Public playpause3 As String = "Play"
    Public playpause4 As String = "Play"
    Public playpause5 As String = "Play"
    Public playpause6 As String = "Play"
    Public playpause7 As String = "Play"
    Public playpause_fade11 As String = "Play"
    Public playpause_fade22 As String = "Play"
    Public playpause_reinhören As String = "Play"
    Public playlistmode As String = "No"
    Public shuffle As String = "Aus"
    Public fademode As String = "No"
    Public extended As String = "Minimiert"
    Public auswahl As Integer

    ' The DJ decks' pictures: pbImage1 while a deck is idle, pbimage2 while it plays.
    Public pbImage1 As Image = New Bitmap(1, 1)
    Public pbimage2 As Image = New Bitmap(1, 1)
End Module
