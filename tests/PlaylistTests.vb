Imports WMPLib

Public Class PlaylistTests
    Inherits UiTest

    ''' <summary>
    ''' Raises KeyDown on the playlist and returns the args, so callers can read what the handler
    ''' set on them.
    ''' </summary>
    Private Function Key(main As frm_main, pressed As Keys) As KeyEventArgs
        Return Raise(main.ListBox1, "KeyDown", New KeyEventArgs(pressed))
    End Function

    <Fact>
    Sub ADoubleClickPlaysTheTitleOrTellsItIsGone()
        Dim main = Start()
        Dim song = Title("a.mp3", 5)
        main.ListBox1.Items.AddRange({song, "/weg/b.mp3"})
        main.ListBox1.SelectedIndex = 0
        Raise(main.ListBox1, "DoubleClick", EventArgs.Empty)
        ' A double-click on an existing entry plays it on deck 1, shows Pause and puts its path in
        ' both the marquee and the status bar.
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)
        Assert.Equal("Pause", main.cmd_play_1.Text)
        Assert.Equal(song, main.lblLaufschrift1.Text)
        Assert.Equal(song, main.ToolStripStatusLabel1.Text)

        main.ListBox1.SelectedIndex = 1
        Dim message = Answer("OK")
        ' The second entry names a file that does not exist, so the handler reports it and deck
        ' 1's button stays on Play.
        Raise(main.ListBox1, "DoubleClick", EventArgs.Empty)
        Assert.Contains(message, Function(text) text IsNot Nothing AndAlso text.StartsWith("Diese Datei gibt es so leider nicht mehr!"))
        Assert.Equal("Play", main.cmd_play_1.Text)
    End Sub

    <Fact>
    Sub EnterPlaysTheOnlyEntryAndAsksForASelectionAmongMore()
        Dim main = Start()
        main.ListBox1.Items.Add(Title("a.mp3", 5))
        ' Enter with nothing selected still plays when the list has only one entry, and it selects
        ' index 0.
        Key(main, Keys.Enter)
        Assert.Equal(0, main.ListBox1.SelectedIndex)
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)

        main.ListBox1.Items.Add(Title("b.mp3", 5))
        main.ListBox1.SelectedIndex = -1
        Dim message = Answer("OK")
        ' With two entries and no selection, Enter asks for a selection instead of playing.
        Key(main, Keys.Enter)
        Assert.Contains(message, Function(text) text IsNot Nothing AndAlso text.StartsWith("Es ist nichts ausgewählt."))
    End Sub

    <Fact>
    Sub SpaceAndPlayStartPauseAndResume()
        Dim main = Start()
        main.ListBox1.Items.AddRange({Title("a.mp3", 5), Title("b.mp3", 5)})
        main.ListBox1.SelectedIndex = 1
        ' Space starts from the first entry even though index 1 was selected, and it moves the
        ' selection to 0. A second Space pauses.
        Key(main, Keys.Space)
        Assert.Equal(0, main.ListBox1.SelectedIndex)
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)
        Key(main, Keys.Space)
        Assert.Equal(WMPPlayState.wmppsPaused, main.AxWindowsMediaPlayer1.playState)
        Assert.Equal("Play", main.cmd_play_1.Text)
        ' The play button then alternates resume and pause, and its caption names the next action.
        main.cmd_play_1.PerformClick()
        Assert.Equal(WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)
        Assert.Equal("Pause", main.cmd_play_1.Text)
        main.cmd_play_1.PerformClick()
        Assert.Equal(WMPPlayState.wmppsPaused, main.AxWindowsMediaPlayer1.playState)
    End Sub

    <Fact>
    Sub DeleteKeyAndMenuRemoveTheSelectedEntry()
        Dim main = Start()
        main.ListBox1.Items.AddRange({"/a.mp3", "/b.mp3", "/c.mp3"})
        main.ListBox1.SelectedIndex = 0
        ' Delete removes the selected entry. The menu item does the same for index 1 of the two
        ' that remain.
        Key(main, Keys.Delete)
        Assert.Equal({"/b.mp3", "/c.mp3"}, main.ListBox1.Items.Cast(Of String)())
        main.ListBox1.SelectedIndex = 1
        main.EintragLöschenToolStripMenuItem.PerformClick()
        Assert.Equal({"/b.mp3"}, main.ListBox1.Items.Cast(Of String)())

        main.ListBox1.SelectedIndex = -1
        Dim message = Answer("OK")
        ' With no selection, Delete asks for one and removes nothing.
        Key(main, Keys.Delete)
        Assert.Contains(message, Function(text) text IsNot Nothing AndAlso text.StartsWith("Es ist nichts ausgewählt."))
        Assert.Equal(1, main.ListBox1.Items.Count)
    End Sub

    <Fact>
    Sub MAndLSwitchMuteAndLoop()
        Dim main = Start()
        ' M toggles deck 1's mute and L toggles its loop mode, which turns cmd_loop green while
        ' on.
        Key(main, Keys.M)
        Assert.True(main.AxWindowsMediaPlayer1.settings.mute)
        Key(main, Keys.M)
        Assert.False(main.AxWindowsMediaPlayer1.settings.mute)
        Key(main, Keys.L)
        Assert.True(main.AxWindowsMediaPlayer1.settings.getMode("Loop"))
        Assert.Equal(Color.Green, main.cmd_loop.BackColor)
        Key(main, Keys.L)
        Assert.False(main.AxWindowsMediaPlayer1.settings.getMode("Loop"))
    End Sub

    <Fact>
    Sub DroppedFilesJoinTheList()
        Dim main = Start()
        Dim files As New DataObject(DataFormats.FileDrop, New String() {"/musik/a.mp3", "/musik/b.mp3"})
        ' DragEnter accepts a file drop with All and refuses plain text with None. DragDrop then
        ' appends the dropped paths in order.
        Assert.Equal(DragDropEffects.All, Raise(main.ListBox1, "DragEnter", New DragEventArgs(files, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)).Effect)
        Assert.Equal(DragDropEffects.None, Raise(main.ListBox1, "DragEnter", New DragEventArgs(New DataObject("Text"), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)).Effect)
        Raise(main.ListBox1, "DragDrop", New DragEventArgs(files, 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
        Assert.Equal({"/musik/a.mp3", "/musik/b.mp3"}, main.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub TheSliderSeeks()
        Dim main = Start()
        main.ListBox1.Items.Add(Title("lang.mp3", 40))
        main.cmd_play_1.PerformClick()
        Pump(600)
        Assert.Equal(40, main.GTrackBar_play1.MaxValue)
        Dim middle = New MouseEventArgs(MouseButtons.Left, 1, main.GTrackBar_play1.Width \ 2, 5, 0)
        Raise(main.GTrackBar_play1, "MouseDown", middle)
        ' Timer4 is off while the button is down and on again after MouseUp, by which time the
        ' position has been set near 20 s.
        Assert.False(main.Timer4.Enabled)
        Raise(main.GTrackBar_play1, "MouseUp", middle)
        Assert.InRange(main.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 19, 21)
        Assert.True(main.Timer4.Enabled)
    End Sub

    <Fact>
    Sub TheNotesShowThePlaceholderWhileEmpty()
        Dim main = Start()
        ' The notes box empties when it gets focus and shows the Notizbereich placeholder again
        ' when it is left empty.
        Raise(main.txt_notes_1, "GotFocus", EventArgs.Empty)
        Assert.Equal("", main.txt_notes_1.Text)
        Raise(main.txt_notes_1, "LostFocus", EventArgs.Empty)
        Assert.Equal("Notizbereich", main.txt_notes_1.Text)
    End Sub

    <Fact>
    Sub AClickOnTheMarqueeSelectsItsTitle()
        Dim main = Start()
        main.ListBox1.Items.AddRange({"/a.mp3", "/b.mp3"})
        main.lblLaufschrift1.Text = "/b.mp3"
        ' A click on the marquee panel selects the list entry whose text matches the marquee
        ' label, here index 1.
        Raise(main.panelLaufschrift, "Click", EventArgs.Empty)
        Assert.Equal(1, main.ListBox1.SelectedIndex)
    End Sub

    <Fact>
    Sub ImportsAnM3uPlaylist()
        Dim main = Start()
        ' Lines starting with # are skipped. The relative entry becomes C:\Musik\b.mp3, while the
        ' absolute one containing .. is kept as written.
        File.WriteAllLines("liste.m3u", {"#EXTM3U", "#EXTINF:200,Kapelle - Lied", "C:\Musik\a.mp3", "..\Musik\b.mp3", "C:\Musik\..\c.mp3"})
        Answer("Open", Path.GetFullPath("liste.m3u"))
        main.cmd_open_m3u_neu.PerformClick()
        Assert.Equal({"C:\Musik\a.mp3", "C:\Musik\b.mp3", "C:\Musik\..\c.mp3"}, main.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub CopiesAnEventsFolder()
        Dim main = Start()
        File.WriteAllText(Path.Combine(Directory.CreateDirectory("C:\KMP\2026\Sitzung").FullName, "einzug.mp3"), "")
        main.cmb_year.Text = "2026"
        main.cmb_party.Text = "Sitzung"
        Answer("OK")
        ' Two OK answers are set up before the click, and the success text is looked for in what
        ' the second Answer returned.
        Dim message = Answer("OK")
        main.KopierenToolStripMenuItem.PerformClick()
        Assert.Contains("Veranstaltung erfolgreich kopiert!", message)
        ' The event folder C:\KMP\2026\Sitzung is copied, with its file, to C:\2026\Sitzung.
        Assert.True(File.Exists(Path.Combine("C:\2026\Sitzung", "einzug.mp3")))
    End Sub
End Class
