Imports WMPLib

Public Class DeckTests
    Inherits UiTest

    <Fact>
    Sub Decks2To4And6PlayPauseAndStop()
        Dim main = Start()
        ' Each tuple holds one deck's title box, play button, stop button and player, and the loop
        ' runs the same play, pause and stop cycle on all four decks.
        Dim decks = {(main.TextBox2, main.cmd_play_2, main.cmd_stop_2, main.AxWindowsMediaPlayer2),
                     (main.TextBox5, main.cmd_play_3, main.cmd_stop_3, main.AxWindowsMediaPlayer3),
                     (main.TextBox7, main.cmd_play_4, main.cmd_stop_4, main.AxWindowsMediaPlayer4),
                     (main.TextBox11, main.cmd_play_6, main.cmd_stop_6, main.AxWindowsMediaPlayer6)}
        For Each deck In decks
            ' The title is named after the play button, so each deck gets its own file. The deck
            ' plays the path in its box, so URL must equal that text.
            deck.Item1.Text = Title(deck.Item2.Name & ".mp3", 5)
            deck.Item2.PerformClick()
            Assert.Equal(WMPPlayState.wmppsPlaying, deck.Item4.playState)
            Assert.Equal(deck.Item1.Text, deck.Item4.URL)
            ' A second click on play pauses and sets the caption back to Play.
            deck.Item2.PerformClick()
            Assert.Equal(WMPPlayState.wmppsPaused, deck.Item4.playState)
            Assert.Equal("Play", deck.Item2.Text)
            deck.Item3.PerformClick()
            ' After stop the player reports wmppsUndefined, not wmppsStopped.
            Assert.Equal(WMPPlayState.wmppsUndefined, deck.Item4.playState)
        Next
    End Sub

    <Fact>
    Sub Deck6OpensItsTitle()
        Dim main = Start()
        Dim song = Title("a.mp3", 5)
        Answer("Open", song)
        main.cmd_open_6.PerformClick()
        Assert.Equal(song, main.TextBox11.Text)
    End Sub

    <Fact>
    Sub Decks5And6LoopAndSetTheirVolume()
        Dim main = Start()
        For Each deck In {(main.cmd_loop5, main.TrackBar9, main.AxWindowsMediaPlayer5), (main.cmd_loop6, main.TrackBar11, main.AxWindowsMediaPlayer6)}
            deck.Item1.PerformClick()
            Assert.True(deck.Item3.settings.getMode("Loop"))
            Assert.Equal(Color.Green, deck.Item1.BackColor)
            ' The volume slider mutes at 0. At 30 it unmutes and passes 30 on as the player
            ' volume.
            deck.Item2.Value = 0
            Assert.True(deck.Item3.settings.mute)
            deck.Item2.Value = 30
            Assert.False(deck.Item3.settings.mute)
            Assert.Equal(30, deck.Item3.settings.volume)
        Next
    End Sub
End Class
