Imports WMPLib

Public Class MainWindowTests
    Inherits UiTest

    <Fact>
    Sub LoadsTheEventsAndTitleAtStart()
        ' The lines passed to Start show up in cmb_party in file order, with the Veranstaltungen:
        ' prefix dropped.
        Dim main = Start("Veranstaltungen:Umzug" & vbCrLf & "Veranstaltungen:Sitzung" & vbCrLf)
        Assert.Equal("Karneval Media Player | Version: " & aktuellversion_global, main.Text)
        Assert.Equal({"Umzug", "Sitzung"}, main.cmb_party.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub SavesAndLoadsAnEvent()
        Dim main = Start()
        main.cmb_year.Text = "2026"
        main.cmb_party.Items.Add("Sitzung")
        main.cmb_party.SelectedIndex = 0
        main.ListBox1.Items.AddRange({"/musik/a.mp3", "/musik/b.mp3"})
        main.txt_notes_1.Text = "Elferrat" & vbCrLf & "Orden"
        main.txt_zugabe3.Text = "95"
        main.TextBox9.Text = "/musik/c.mp3"
        main.TBTextToSpeech.Text = "Helau"
        ' The save path is made absolute before it is given as the Save answer.
        Dim saved = Path.GetFullPath("sitzung.butte")
        Answer("Save", saved)
        main.SpeichernToolStripMenuItem.PerformClick()
        ' Saving writes the selected event as the only line of Veranstaltungen.ver. It also
        ' creates both the event folder and the Nummern folder under the year: C:\KMP\2026\Sitzung
        ' and C:\KMP\2026\Nummern.
        Assert.Equal({"Veranstaltungen:Sitzung"}, File.ReadAllLines("C:\KMP\Veranstaltungen.ver"))
        Assert.True(Directory.Exists("C:\KMP\2026\Sitzung") AndAlso Directory.Exists("C:\KMP\2026\Nummern"))

        Answer("Yes")
        main.LeerenToolStripMenuItem.PerformClick()
        ' This is changed after clearing, so loading must bring back 95 rather than leave this
        ' value in place.
        main.txt_zugabe3.Text = "1"
        Answer("Open", saved)
        main.LadenToolStripMenuItem.PerformClick()
        Assert.Equal({"/musik/a.mp3", "/musik/b.mp3"}, main.ListBox1.Items.Cast(Of String)())
        ' The notes come back with a line break added at the end.
        Assert.Equal("Elferrat" & vbCrLf & "Orden" & vbCrLf, main.txt_notes_1.Text)
        Assert.Equal("95", main.txt_zugabe3.Text)
        Assert.Equal("/musik/c.mp3", main.TextBox9.Text)
        Assert.Equal("Helau", main.TBTextToSpeech.Text)
    End Sub

    <Fact>
    Sub SavingAsksForYearAndEvent()
        Dim main = Start()
        Dim message = Answer("OK")
        main.SpeichernToolStripMenuItem.PerformClick()
        ' With year and event empty, saving shows the warning and writes no event file.
        Assert.Contains("Das Jahr oder die Veranstaltung scheint leer zu sein!", message)
        Assert.False(File.Exists("C:\KMP\Veranstaltungen.ver"))
    End Sub

    <Fact>
    Sub LeerenClearsOnlyAfterYes()
        Dim main = Start()
        main.ListBox1.Items.Add("/musik/a.mp3")
        main.txt_zugabe12.Text = "7"
        Answer("No")
        main.LeerenToolStripMenuItem.PerformClick()
        Assert.Equal(1, main.ListBox1.Items.Count)
        Answer("Yes")
        main.LeerenToolStripMenuItem.PerformClick()
        Assert.Empty(main.ListBox1.Items)
        ' Clearing resets txt_zugabe12 to 360 instead of emptying it, while the notes become
        ' empty.
        Assert.Equal("360", main.txt_zugabe12.Text)
        Assert.Equal("", main.txt_notes_1.Text)
    End Sub

    <Fact>
    Sub ATypedEventNameJoinsTheList()
        Dim main = Start("Veranstaltungen:Umzug" & vbCrLf)
        main.cmb_party.Text = "Kinderkarneval"
        ' A name typed into cmb_party is added to its items when the box loses focus, after the
        ' entries that were loaded at start.
        Raise(main.cmb_party, "LostFocus", EventArgs.Empty)
        Assert.Equal({"Umzug", "Kinderkarneval"}, main.cmb_party.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub TabsSetTheLayoutAndTheDjTimers()
        Dim main = Start()
        ' Each tab sets its own TabControl1 size and ListBox1 bounds. TabPage2 puts the list at y
        ' 419 with height 466 and enables Timer_fade_test. TabPage5 hides the list and stops the
        ' timer. TabPage1 stretches the list to 725 high, starting at y 160.
        main.TabControl1.SelectedTab = main.TabPage2
        Assert.Equal(New Size(588, 281), main.TabControl1.Size)
        Assert.Equal(New Rectangle(352, 419, 590, 466), main.ListBox1.Bounds)
        Assert.True(main.Timer_fade_test.Enabled)
        main.TabControl1.SelectedTab = main.TabPage5
        Assert.Equal(New Size(588, 750), main.TabControl1.Size)
        Assert.False(main.ListBox1.Visible)
        Assert.False(main.Timer_fade_test.Enabled)
        main.TabControl1.SelectedTab = main.TabPage1
        Assert.Equal(New Size(588, 22), main.TabControl1.Size)
        Assert.Equal(New Rectangle(352, 160, 590, 725), main.ListBox1.Bounds)
        Assert.True(main.ListBox1.Visible)
    End Sub

    <Fact>
    Sub ASingleTitleDeckOpensPlaysPausesAndStops()
        Dim main = Start()
        Dim song = Title("elf.mp3", 3)
        Answer("Open", song)
        main.cmd_open_5.PerformClick()
        ' The path from the Open answer lands in TextBox9, the box that deck 5 plays from.
        Assert.Equal(song, main.TextBox9.Text)

        main.cmd_play_5.PerformClick()
        ' For a title made with length 3, the duration label reads 00:03. After 1.3 s of pumping,
        ' the position label reads 00:01 and the button offers Pause.
        Pump(1300)
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer5.playState)
        Assert.Equal("00:03", main.lbl_p5_duration.Text)
        Assert.Equal("00:01", main.lbl_curpos5.Text)
        Assert.Equal("Pause", main.cmd_play_5.Text)

        main.cmd_play_5.PerformClick()
        Assert.Equal(WMPPlayState.wmppsPaused, main.AxWindowsMediaPlayer5.playState)
        main.cmd_play_5.PerformClick()
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer5.playState)

        main.cmd_stop_5.PerformClick()
        ' Stop returns deck 5 to wmppsUndefined, resets the duration label to 00:00 and restores
        ' the Play caption.
        Assert.Equal(WMPPlayState.wmppsUndefined, main.AxWindowsMediaPlayer5.playState)
        Assert.Equal("00:00", main.lbl_p5_duration.Text)
        Assert.Equal("Play", main.cmd_play_5.Text)
    End Sub

    <Fact>
    Sub ATitleThatEndsSetsItsDeckBackToPlay()
        Dim main = Start()
        main.TextBox33.Text = Title("kurz.mp3", 1)
        main.cmd_play_7.PerformClick()
        ' By 1.6 s the 1-second title has ended, and without any stop click the deck is back to
        ' undefined, Play and a remaining time of 00:00.
        Pump(1600)
        Assert.Equal(WMPPlayState.wmppsUndefined, main.AxWindowsMediaPlayer7.playState)
        Assert.Equal("Play", main.cmd_play_7.Text)
        Assert.Equal("00:00", main.lbl_rest7.Text)
    End Sub

    <Fact>
    Sub TheDjDeckStartsTheNextTitleNearTheEndAndFades()
        Dim main = Start()
        ' Two 11-second titles. Starting the DJ deck on TabPage2 sets playlistmode to Yes.
        main.ListBox1.Items.AddRange({Title("a.mp3", 11), Title("b.mp3", 11)})
        main.TabControl1.SelectedTab = main.TabPage2
        main.cmd_play_fade11.PerformClick()
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayerFade11.playState)
        Assert.Equal("Yes", playlistmode)
        Pump(1500)
        ' Within 1.5 s the second deck is playing the next entry, the list selection has moved to
        ' it, and the first deck's slider stands between 80 and 99.
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayerFade22.playState)
        Assert.Equal(main.ListBox1.Items(1), main.AxWindowsMediaPlayerFade22.URL)
        Assert.Equal(1, main.ListBox1.SelectedIndex)
        Assert.InRange(main.TrackBar_fade11.Value, 80, 99)
        Assert.Equal("Pause", main.cmd_play_fade22.Text)

        main.cmd_stop_fade22.PerformClick()
        ' Stopping the second deck ends playlist mode and leaves shuffle disabled.
        Assert.Equal("No", playlistmode)
        Assert.False(main.cmd_shuffle.Enabled)
    End Sub

    <Fact>
    Sub AnEmptiedListLeavesTheIdleDjDeckIdle()
        Dim main = Start()
        main.TabControl1.SelectedTab = main.TabPage2
        main.ListBox1.Items.Add(Title("a.mp3", 10))
        main.cmd_play_fade11.PerformClick()
        ' The list is emptied while only Fade11 plays, so there is no next title to hand over to
        ' and Fade22 must stay idle.
        main.ListBox1.Items.Clear()
        Pump(600)
        Assert.Equal(WMPPlayState.wmppsUndefined, main.AxWindowsMediaPlayerFade22.playState)

        main.ListBox1.Items.Add(Title("b.mp3", 10))
        main.cmd_play_fade22.PerformClick()
        ' Here the roles are swapped: Fade22 plays and Fade11 is stopped. Emptying the list must
        ' neither stop Fade22 nor start Fade11.
        main.cmd_stop_fade11.PerformClick()
        main.ListBox1.Items.Clear()
        Pump(600)
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayerFade22.playState)
        Assert.Equal(WMPPlayState.wmppsUndefined, main.AxWindowsMediaPlayerFade11.playState)
    End Sub

    <Fact>
    Sub AnEncoreJumpsAndItsBoxTakesOnlyDigits()
        Dim main = Start()
        main.ListBox1.Items.Add(Title("lang.mp3", 40))
        main.cmd_play_1.PerformClick()
        ' The encore button jumps deck 1 to 30 seconds into the 40-second title and moves
        ' GTrackBar_play1 to 30 to match.
        main.cmd_zugabe1.PerformClick()
        Assert.InRange(main.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 30, 31)
        Assert.Equal(30, main.GTrackBar_play1.Value)

        ' Raise returns the event args, so SuppressKeyPress shows the handler's verdict: the
        ' letter A is swallowed and the digit 7 passes.
        Assert.True(Raise(main.txt_zugabe1, "KeyDown", New KeyEventArgs(Keys.A)).SuppressKeyPress)
        Assert.False(Raise(main.txt_zugabe1, "KeyDown", New KeyEventArgs(Keys.D7)).SuppressKeyPress)
    End Sub

    <Fact>
    Sub MuteAndVolume()
        Dim main = Start()
        main.cmd_mute.PerformClick()
        Assert.True(main.AxWindowsMediaPlayer1.settings.mute)
        Assert.Equal(Color.Green, main.cmd_mute.BackColor)
        ' Moving the slider while muted sets the volume to 40 but leaves mute on. After unmuting,
        ' dragging to 0 mutes again and turns the button green.
        main.TrackBar1.Value = 40
        Assert.True(main.AxWindowsMediaPlayer1.settings.mute)
        Assert.Equal(40, main.AxWindowsMediaPlayer1.settings.volume)
        main.cmd_mute.PerformClick()
        Assert.False(main.AxWindowsMediaPlayer1.settings.mute)
        main.TrackBar1.Value = 0
        Assert.True(main.AxWindowsMediaPlayer1.settings.mute)
        Assert.Equal(Color.Green, main.cmd_mute.BackColor)
    End Sub

    <Fact>
    Sub ALoopedTitleStartsOver()
        Dim main = Start()
        main.cmd_loop2.PerformClick()
        Assert.Equal(Color.Green, main.cmd_loop2.BackColor)
        main.TextBox2.Text = Title("loop.mp3", 1)
        main.cmd_play_2.PerformClick()
        ' With loop on, the 1-second title is still playing after 1.5 s. The next click turns loop
        ' off.
        Pump(1500)
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer2.playState)
        main.cmd_loop2.PerformClick()
        Assert.False(main.AxWindowsMediaPlayer2.settings.getMode("Loop"))
    End Sub

    <Fact>
    Sub PlaylistModeGoesOnToTheNextTitleAndShuffleOnlyWithIt()
        Dim main = Start()
        main.ListBox1.Items.AddRange({Title("a.mp3", 1), Title("b.mp3", 2)})
        ' Shuffle is enabled only while playlist mode is on. Each click flips the shuffle variable
        ' between An and Aus.
        main.cmd_playlist_1.PerformClick()
        Assert.True(main.cmd_shuffle.Enabled)
        main.cmd_shuffle.PerformClick()
        Assert.Equal("An", shuffle)
        main.cmd_shuffle.PerformClick()
        Assert.Equal("Aus", shuffle)

        main.ListBox1.SelectedIndex = 0
        Raise(main.ListBox1, "DoubleClick", EventArgs.Empty)
        ' Within 1.8 s the 1-second first title has ended, and playlist mode has moved both the
        ' selection and deck 1 on to the second entry.
        Pump(1800)
        Assert.Equal(1, main.ListBox1.SelectedIndex)
        Assert.Equal(main.ListBox1.Items(1), main.AxWindowsMediaPlayer1.URL)
        ' The list emptied while the title plays: at its end nothing follows.
        main.ListBox1.Items.Clear()
        Pump(2500)
        ' Once the list is empty, the 2-second title ends in wmppsStopped rather than undefined.
        Assert.Equal(WMPPlayState.wmppsStopped, main.AxWindowsMediaPlayer1.playState)

        main.cmd_playlist_1.PerformClick()
        ' Turning playlist mode off disables shuffle again.
        Assert.False(main.cmd_shuffle.Enabled)
    End Sub

    <Fact>
    Sub ThePreviewOpensPlaysSeeksAndStops()
        Dim main = Start()
        Dim song = Title("vorschau.mp3", 5)
        main.TabControl2.SelectedTab = main.TabPage4
        Answer("Open", song)
        main.btn_open_test.PerformClick()
        Assert.Equal(song, main.lbl_lied_reinhoeren.Text)
        ' The preview slider's Maximum is the title length in seconds, 5 here. The label shows
        ' position | length, each as mm:ss.
        Assert.Equal(5, main.TrackBar_reinhoeren.Maximum)

        main.btn_play_test.PerformClick()
        Pump(1200)
        Assert.Equal("00:01 | 00:05", main.lbl_reinhoeren.Text)
        main.TrackBar_reinhoeren.Value = 3
        ' Setting Value alone is followed by a Scroll event, and 600 ms later the label reads
        ' 00:03.
        Raise(main.TrackBar_reinhoeren, "Scroll", EventArgs.Empty)
        Pump(600)
        Assert.Equal("00:03 | 00:05", main.lbl_reinhoeren.Text)

        main.btn_stop_test.PerformClick()
        Assert.Equal("00:00 | 00:00", main.lbl_reinhoeren.Text)
        Assert.Equal("Play", main.btn_play_test.Text)

        main.TabControl2.SelectedTab = main.TabPage3
        main.ListBox1.Items.Add(song)
        main.ListBox1.SelectedIndex = 0
        ' The menu entry on a selected list title switches TabControl2 to the preview page and
        ' starts playing there, so the caption reads Pause.
        main.ReinhörenToolStripMenuItem.PerformClick()
        Assert.Same(main.TabPage4, main.TabControl2.SelectedTab)
        Assert.Equal("Pause", main.btn_play_test.Text)
    End Sub

    <Fact>
    Sub NotesAreDeletedOnlyAfterYes()
        Dim main = Start()
        main.txt_notes_1.Text = "Orden"
        Answer("No")
        ' Answering No leaves the notes untouched; only Yes clears them.
        main.cmd_notes_del_1.PerformClick()
        Assert.Equal("Orden", main.txt_notes_1.Text)
        Answer("Yes")
        main.cmd_notes_del_1.PerformClick()
        Assert.Equal("", main.txt_notes_1.Text)
    End Sub

    <Fact>
    Sub APresetFillsTheTextToSpeak()
        Dim main = Start()
        ' A left press on the preset label fills the speech box. The speak click that follows is
        ' not checked.
        Raise(main.txt_spider, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("Ich glaub ich Spinne!", main.TBTextToSpeech.Text)
        main.btn_pcspeak.PerformClick()
    End Sub

    <Fact>
    Sub WebsiteStartsTheBrowserAndTheWindowStaysOpen()
        Dim main = Start()
        InstallProgramStandIn("https:/www.product-site.example/#pricing-and-download")
        main.WebsiteToolStripMenuItem.PerformClick()
        Assert.Equal({"#pricing-and-download "}, StandInLog())
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Sub AnEventShowsItsNummernPictureOrThePlaceholder()
        Dim main = Start("Veranstaltungen:Umzug" & vbCrLf & "Veranstaltungen:Sitzung" & vbCrLf)
        ' The placeholder and the 2026 Umzug picture are both copies of the one test image.
        For Each name In {"C:\KMP\placeholder_nummern.jpg", "C:\KMP\2026\Nummern\Umzug.jpg"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "placeholder_nummern.jpg"), name)
        Next
        main.cmb_year.Text = "2026"
        main.cmb_party.SelectedIndex = 0
        ' Picking Umzug loads its own Nummern picture. Sitzung has none, so the placeholder is
        ' shown, and its pixel at (8, 8) is white.
        Assert.Equal("C:\KMP\2026\Nummern\Umzug.jpg", main.picbox_nummern.ImageLocation)
        Pump(300)
        main.cmb_party.SelectedIndex = 1
        Pump(300)
        Assert.Equal("C:\KMP\placeholder_nummern.jpg", main.picbox_nummern.ImageLocation)
        Assert.Equal(Color.White.ToArgb(), CType(main.picbox_nummern.Image, Bitmap).GetPixel(8, 8).ToArgb())
    End Sub
End Class
