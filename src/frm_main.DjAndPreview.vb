' Runs two Windows Media Player decks (Fade11 and Fade22) from the shared playlist ListBox1, plus
' a libZPlay preview player for listening to a title first, a picture lookup for event numbers and
' HTTP open/close commands to a roller shutter. Each play button keeps a string state, "Play" or
' "Pause", that names the action the button currently offers. Timer7 polls both decks and brings
' those strings, button colours and PictureBox images back in line with the real play state. The
' preview uses the ZPlay instance created in frm_main_Load; Timer_reinhoeren polls its position
' into a trackbar and label, and the open, play, stop, seek and menu handlers keep
' playpause_reinhören, the button and that timer in step. Titles wider than their panel scroll as
' a marquee driven by a timer per deck.
Imports CALRETEC.libZPlay
Imports System.IO
Imports System.Net
Imports System.Text

Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The preview player, created only in frm_main_Load; every preview handler calls it and so
    ''' assumes Load has already run.
    ''' </summary>
    Dim pl As libZPlay.ZPlay
    ''' <summary>
    ''' Filled by GetStreamInfo when a file is opened and on each preview tick; Length.sec sets the
    ''' trackbar maximum and the total shown in lbl_reinhoeren.
    ''' </summary>
    Dim sinfo As libZPlay.TStreamInfo
    ''' <summary>
    ''' Last polled preview position, written only by Timer_reinhoeren_Tick.
    ''' </summary>
    Dim CurPos As libZPlay.TStreamTime

    ''' <summary>
    ''' What a click does depends on playpause_fade11 and on whether a playlist entry is selected.
    ''' "Play" resumes a paused deck or loads a file; "Pause" pauses the deck. With no selection and
    ''' an empty list the click does nothing beyond setting fademode.
    ''' </summary>
    Private Sub cmd_play_fade11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_play_fade11.Click
        ' Set on every click, even when nothing ends up playing.
        fademode = "Yes"
        ' Index -1 means no entry is selected, so the first entry is used.
        If ListBox1.SelectedIndex = -1 Then
            If ListBox1.Items.Count > 0 Then
                Select Case playpause_fade11
                    Case "Play"
                        If AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsPaused Then
                            ' Only resumes; the button still reads "Play" until Timer7 sees
                            ' wmppsPlaying and switches it to "Pause".
                            AxWindowsMediaPlayerFade11.Ctlcontrols.play()
                        Else

                            ' Selecting the first entry makes the next click take the "already
                            ' selected" branch below.
                            ListBox1.SelectedIndex = 0
                            ' The entry text is used as a full file path; a missing file shows a
                            ' message and leaves the deck offering "Play".
                            If File.Exists(ListBox1.SelectedItem) Then
                                ' Assigning URL loads the file into the deck; no play() call
                                ' follows here.
                                AxWindowsMediaPlayerFade11.URL = ListBox1.SelectedItem
                                ' Starting a deck from the list switches on playlist mode and
                                ' enables the shuffle button.
                                playlistmode = "Yes"
                                cmd_playlist_1.BackColor = Color.Green

                                cmd_shuffle.Enabled = True
                                cmd_shuffle.BackColor = Color.Red

                                playpause_fade11 = "Pause"
                                cmd_play_fade11.Text = "Pause"
                                cmd_play_fade11.BackColor = Color.Yellow
                                lblLaufschrift_fade11_1.Text = ListBox1.SelectedItem
                                ' Marquee: a title wider than its panel gets a second copy placed
                                ' 5 pixels after the first, and the timer scrolls both. Example:
                                ' first label at Left 0 and Width 300 in a 200-wide panel puts the
                                ' second copy at Left 305.
                                If lblLaufschrift_fade11_1.Width > panelLaufschrift_fade11.Width Then
                                    lblLaufschrift_fade11_2.Text = ListBox1.SelectedItem
                                    timerlaufschrift_fade11.Enabled = True
                                    lblLaufschrift_fade11_2.Left = lblLaufschrift_fade11_1.Left + lblLaufschrift_fade11_1.Width + 5
                                Else
                                    ' A title that fits is left still at the panel's left edge,
                                    ' with the second copy cleared and scrolling off.
                                    lblLaufschrift_fade11_1.Left = 0
                                    lblLaufschrift_fade11_2.Text = ""
                                    timerlaufschrift_fade11.Enabled = False
                                End If


                            Else
                                MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" +
                            vbNewLine + "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player",
                            MessageBoxButtons.OK)
                                playpause_fade11 = "Play"
                                cmd_play_fade11.Text = "Play"
                                cmd_play_fade11.BackColor = Color.Green

                            End If

                        End If
                    ' Pausing restores pbImage1, the image Timer7 also uses for a deck that is not
                    ' playing.
                    Case "Pause"
                        playpause_fade11 = "Play"
                        cmd_play_fade11.Text = "Play"
                        cmd_play_fade11.BackColor = Color.Green
                        AxWindowsMediaPlayerFade11.Ctlcontrols.pause()
                        PictureBox3.Image = pbImage1

                End Select
            End If
        Else  'schonmal was angespielt
            ' An entry is already selected, so that entry is used instead of the first one.
            Select Case playpause_fade11
                Case "Play"
                    ' Unlike the no-selection branch, a resume here sets the button to "Pause" at
                    ' once and refreshes the marquee from the current selection.
                    If AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayerFade11.Ctlcontrols.play()
                        playpause_fade11 = "Pause"
                        cmd_play_fade11.Text = "Pause"
                        cmd_play_fade11.BackColor = Color.Yellow
                        lblLaufschrift_fade11_1.Text = ListBox1.SelectedItem
                        If lblLaufschrift_fade11_1.Width > panelLaufschrift_fade11.Width Then
                            lblLaufschrift_fade11_2.Text = ListBox1.SelectedItem
                            timerlaufschrift_fade11.Enabled = True
                            lblLaufschrift_fade11_2.Left = lblLaufschrift_fade11_1.Left + lblLaufschrift_fade11_1.Width + 5
                        Else
                            lblLaufschrift_fade11_1.Left = 0
                            lblLaufschrift_fade11_2.Text = ""
                            timerlaufschrift_fade11.Enabled = False
                        End If
                    Else
                        ' Loads the selected entry into the deck, replacing whatever it held.
                        If File.Exists(ListBox1.SelectedItem) Then
                            AxWindowsMediaPlayerFade11.URL = ListBox1.SelectedItem
                            playlistmode = "Yes"
                            cmd_playlist_1.BackColor = Color.Green

                            cmd_shuffle.Enabled = True
                            cmd_shuffle.BackColor = Color.Red

                            playpause_fade11 = "Pause"
                            cmd_play_fade11.Text = "Pause"
                            cmd_play_fade11.BackColor = Color.Yellow
                            lblLaufschrift_fade11_1.Text = ListBox1.SelectedItem
                            If lblLaufschrift_fade11_1.Width > panelLaufschrift_fade11.Width Then
                                lblLaufschrift_fade11_2.Text = ListBox1.SelectedItem
                                timerlaufschrift_fade11.Enabled = True
                                lblLaufschrift_fade11_2.Left = lblLaufschrift_fade11_1.Left + lblLaufschrift_fade11_1.Width + 5
                            Else
                                lblLaufschrift_fade11_1.Left = 0
                                lblLaufschrift_fade11_2.Text = ""
                                timerlaufschrift_fade11.Enabled = False
                            End If

                        Else
                            MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" +
                        vbNewLine + "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player",
                        MessageBoxButtons.OK)
                            playpause_fade11 = "Play"
                            cmd_play_fade11.Text = "Play"
                            cmd_play_fade11.BackColor = Color.Green
                        End If

                    End If
                Case "Pause"
                    playpause_fade11 = "Play"
                    cmd_play_fade11.Text = "Play"
                    cmd_play_fade11.BackColor = Color.Green
                    AxWindowsMediaPlayerFade11.Ctlcontrols.pause()
                    PictureBox3.Image = pbImage1

            End Select
        End If

    End Sub

    Private Sub TrackBar_fade11_Scroll(sender As Object, e As EventArgs) Handles TrackBar_fade11.Scroll
    End Sub

    Private Sub TrackBar_fade11_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar_fade11.ValueChanged
        ' The trackbar value goes straight into the WMP volume, so the trackbar range has to stay
        ' within the 0 to 100 that settings.volume takes; 0 also mutes, and any other value
        ' unmutes.
        AxWindowsMediaPlayerFade11.settings.volume = TrackBar_fade11.Value
        If TrackBar_fade11.Value = 0 Then AxWindowsMediaPlayerFade11.settings.mute = True Else AxWindowsMediaPlayerFade11.settings.mute = False
    End Sub

    ''' <summary>
    ''' Same volume and mute mapping for deck 22.
    ''' </summary>
    Private Sub TrackBar_fade22_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar_fade22.ValueChanged
        AxWindowsMediaPlayerFade22.settings.volume = TrackBar_fade22.Value
        If TrackBar_fade22.Value = 0 Then AxWindowsMediaPlayerFade22.settings.mute = True Else AxWindowsMediaPlayerFade22.settings.mute = False
    End Sub



    ''' <summary>
    ''' Polls both decks. Playing gives "Pause" in yellow; stopped, ready or paused gives "Play" in
    ''' green with pbImage1. Since a deck has one state at a time, at most one block runs per deck,
    ''' and other states such as buffering or transitioning leave that deck's button as it is.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        If AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            playpause_fade11 = "Pause"
            cmd_play_fade11.Text = "Pause"
            cmd_play_fade11.BackColor = Color.Yellow
            ' Swaps only from pbImage1, so any other image set while playing is kept.
            If PictureBox3.Image Is pbImage1 Then PictureBox3.Image = pbimage2

        End If

        If AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            playpause_fade22 = "Pause"
            cmd_play_fade22.Text = "Pause"
            cmd_play_fade22.BackColor = Color.Yellow
            If PictureBox2.Image Is pbImage1 Then PictureBox2.Image = pbimage2

        End If

        If AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsStopped Or AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsReady Or AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsPaused Then
            playpause_fade11 = "Play"
            cmd_play_fade11.Text = "Play"
            cmd_play_fade11.BackColor = Color.Green
            PictureBox3.Image = pbImage1
        End If

        If AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsStopped Or AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsReady Or AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsPaused Then
            playpause_fade22 = "Play"
            cmd_play_fade22.Text = "Play"
            cmd_play_fade22.BackColor = Color.Green
            PictureBox2.Image = pbImage1
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the deck 11 button for deck 22, except that each click also turns btnFade
    ''' green.
    ''' </summary>
    Private Sub cmd_play_fade22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_play_fade22.Click
        fademode = "Yes"
        btnFade.BackColor = Color.Green
        ' Index -1 means no entry is selected, so the first entry is used.
        If ListBox1.SelectedIndex = -1 Then
            If ListBox1.Items.Count > 0 Then
                Select Case playpause_fade22
                    Case "Play"
                        If AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsPaused Then
                            ' Only resumes; Timer7 later switches the button to "Pause".
                            AxWindowsMediaPlayerFade22.Ctlcontrols.play()
                        Else

                            ' Selecting the first entry makes the next click take the "already
                            ' selected" branch.
                            ListBox1.SelectedIndex = 0
                            If File.Exists(ListBox1.SelectedItem) Then
                                AxWindowsMediaPlayerFade22.URL = ListBox1.SelectedItem
                                playlistmode = "Yes"
                                cmd_playlist_1.BackColor = Color.Green

                                cmd_shuffle.Enabled = True
                                cmd_shuffle.BackColor = Color.Red

                                playpause_fade22 = "Pause"
                                cmd_play_fade22.Text = "Pause"
                                cmd_play_fade22.BackColor = Color.Yellow
                                lblLaufschrift_fade22_1.Text = ListBox1.SelectedItem
                                ' Same marquee set-up as deck 11: a second copy 5 pixels after the
                                ' first when the title is wider than the panel.
                                If lblLaufschrift_fade22_1.Width > panelLaufschrift_fade22.Width Then
                                    lblLaufschrift_fade22_2.Text = ListBox1.SelectedItem
                                    timerlaufschrift_fade22.Enabled = True
                                    lblLaufschrift_fade22_2.Left = lblLaufschrift_fade22_1.Left + lblLaufschrift_fade22_1.Width + 5
                                Else
                                    lblLaufschrift_fade22_1.Left = 0
                                    lblLaufschrift_fade22_2.Text = ""
                                    timerlaufschrift_fade22.Enabled = False
                                End If


                            Else
                                MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" +
                            vbNewLine + "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player",
                            MessageBoxButtons.OK)
                                playpause_fade22 = "Play"
                                cmd_play_fade22.Text = "Play"
                                cmd_play_fade22.BackColor = Color.Green

                            End If

                        End If
                    Case "Pause"
                        playpause_fade22 = "Play"
                        cmd_play_fade22.Text = "Play"
                        cmd_play_fade22.BackColor = Color.Green
                        AxWindowsMediaPlayerFade22.Ctlcontrols.pause()
                        PictureBox2.Image = pbImage1

                End Select
            End If
        Else  'schonmal was angespielt
            Select Case playpause_fade22
                Case "Play"
                    ' Resumes a paused deck and refreshes its marquee from the current selection;
                    ' any other state loads the selected file.
                    If AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayerFade22.Ctlcontrols.play()
                        playpause_fade22 = "Pause"
                        cmd_play_fade22.Text = "Pause"
                        cmd_play_fade22.BackColor = Color.Yellow
                        lblLaufschrift_fade22_1.Text = ListBox1.SelectedItem
                        If lblLaufschrift_fade22_1.Width > panelLaufschrift_fade22.Width Then
                            lblLaufschrift_fade22_2.Text = ListBox1.SelectedItem
                            timerlaufschrift_fade22.Enabled = True
                            lblLaufschrift_fade22_2.Left = lblLaufschrift_fade22_1.Left + lblLaufschrift_fade22_1.Width + 5
                        Else
                            lblLaufschrift_fade22_1.Left = 0
                            lblLaufschrift_fade22_2.Text = ""
                            timerlaufschrift_fade22.Enabled = False
                        End If
                    Else
                        If File.Exists(ListBox1.SelectedItem) Then
                            AxWindowsMediaPlayerFade22.URL = ListBox1.SelectedItem
                            playlistmode = "Yes"
                            cmd_playlist_1.BackColor = Color.Green

                            cmd_shuffle.Enabled = True
                            cmd_shuffle.BackColor = Color.Red

                            playpause_fade22 = "Pause"
                            cmd_play_fade22.Text = "Pause"
                            cmd_play_fade22.BackColor = Color.Yellow
                            lblLaufschrift_fade22_1.Text = ListBox1.SelectedItem
                            If lblLaufschrift_fade22_1.Width > panelLaufschrift_fade22.Width Then
                                lblLaufschrift_fade22_2.Text = ListBox1.SelectedItem
                                timerlaufschrift_fade22.Enabled = True
                                lblLaufschrift_fade22_2.Left = lblLaufschrift_fade22_1.Left + lblLaufschrift_fade22_1.Width + 5
                            Else
                                lblLaufschrift_fade22_1.Left = 0
                                lblLaufschrift_fade22_2.Text = ""
                                timerlaufschrift_fade22.Enabled = False
                            End If

                        Else
                            MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" +
                        vbNewLine + "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player",
                        MessageBoxButtons.OK)
                            playpause_fade22 = "Play"
                            cmd_play_fade22.Text = "Play"
                            cmd_play_fade22.BackColor = Color.Green
                        End If

                    End If
                Case "Pause"
                    playpause_fade22 = "Play"
                    cmd_play_fade22.Text = "Play"
                    cmd_play_fade22.BackColor = Color.Green
                    AxWindowsMediaPlayerFade22.Ctlcontrols.pause()
                    PictureBox2.Image = pbImage1

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Moves both copies left 1 pixel per tick. When the second copy reaches Left 1 or less, the
    ''' pair snaps back to the start. Example: Width 300 starts the second copy at 305; after 304
    ''' ticks it is at 1, so the first returns to 0 and the second to 305.
    ''' </summary>
    Private Sub timerlaufschrift_fade11_Tick(sender As Object, e As EventArgs) Handles timerlaufschrift_fade11.Tick
        lblLaufschrift_fade11_1.Left -= 1
        lblLaufschrift_fade11_2.Left -= 1
        If lblLaufschrift_fade11_2.Left <= 1 Then
            lblLaufschrift_fade11_1.Left = 0
            lblLaufschrift_fade11_2.Left = lblLaufschrift_fade11_1.Width + 5
        End If
    End Sub

    ''' <summary>
    ''' Same scrolling for deck 22; the speed follows the timer's interval.
    ''' </summary>
    Private Sub timerlaufschrift_fade22_Tick(sender As Object, e As EventArgs) Handles timerlaufschrift_fade22.Tick
        lblLaufschrift_fade22_1.Left -= 1
        lblLaufschrift_fade22_2.Left -= 1
        If lblLaufschrift_fade22_2.Left <= 1 Then
            lblLaufschrift_fade22_1.Left = 0
            lblLaufschrift_fade22_2.Left = lblLaufschrift_fade22_1.Width + 5
        End If
    End Sub

    ''' <summary>
    ''' Clicking a marquee selects the playlist entry whose text equals the label text, so the next
    ''' deck click plays it.
    ''' </summary>
    Private Sub lblLaufschrift1_Click(sender As Object, e As EventArgs) Handles lblLaufschrift1.Click
        ListBox1.SelectedItem = lblLaufschrift1.Text
    End Sub

    Private Sub lblLaufschrift2_Click(sender As Object, e As EventArgs) Handles lblLaufschrift2.Click
        ListBox1.SelectedItem = lblLaufschrift1.Text
    End Sub

    Private Sub panelLaufschrift_Click(sender As Object, e As EventArgs) Handles panelLaufschrift.Click
        ListBox1.SelectedItem = lblLaufschrift1.Text
    End Sub

    ''' <summary>
    ''' Each deck label selects its own title in the playlist.
    ''' </summary>
    Private Sub lblLaufschrift_fade11_1_Click(sender As Object, e As EventArgs) Handles lblLaufschrift_fade11_1.Click
        ListBox1.SelectedItem = lblLaufschrift_fade11_1.Text
    End Sub

    Private Sub lblLaufschrift_fade11_2_Click(sender As Object, e As EventArgs) Handles lblLaufschrift_fade11_2.Click
        ListBox1.SelectedItem = lblLaufschrift_fade11_2.Text
    End Sub

    Private Sub lblLaufschrift_fade22_1_Click(sender As Object, e As EventArgs) Handles lblLaufschrift_fade22_1.Click
        ListBox1.SelectedItem = lblLaufschrift_fade22_1.Text
    End Sub

    Private Sub lblLaufschrift_fade22_2_Click(sender As Object, e As EventArgs) Handles lblLaufschrift_fade22_2.Click
        ListBox1.SelectedItem = lblLaufschrift_fade22_2.Text
    End Sub

    ''' <summary>
    ''' Each tick reads the length and position again. TrackBar.Value must lie between its Minimum
    ''' and Maximum, which the open handlers set to the length in seconds. TimeSpan text for less
    ''' than a day is hh:mm:ss, and Right(…, 5) keeps mm:ss. Example: 125 s gives "00:02:05", shown
    ''' as "02:05"; 3725 s gives "01:02:05", also shown as "02:05".
    ''' </summary>
    Private Sub Timer_reinhoeren_Tick(sender As Object, e As EventArgs) Handles Timer_reinhoeren.Tick
        pl.GetStreamInfo(sinfo)
        pl.GetPosition(CurPos)
        TrackBar_reinhoeren.Value = CurPos.sec
        lbl_reinhoeren.Text = Microsoft.VisualBasic.Right(Convert.ToString(TimeSpan.FromSeconds(Math.Round(CDbl(CurPos.sec)))), 5) & " | " &
                     Microsoft.VisualBasic.Right(Convert.ToString(TimeSpan.FromSeconds(Math.Round(CDbl(sinfo.Length.sec)))), 5)

    End Sub

    Private Sub TrackBar_reinhoeren_Scroll(sender As Object, e As EventArgs)
        Dim temppos As libZPlay.TStreamTime
        temppos.sec = TrackBar_reinhoeren.Value
        pl.Seek(libZPlay.TTimeFormat.tfSecond, temppos, libZPlay.TSeekMethod.smFromBeginning)
    End Sub

    ''' <summary>
    ''' Stops any preview, opens the chosen MP3 and sizes the trackbar to its length in whole
    ''' seconds. It does not start playback; the path kept in lbl_lied_reinhoeren is what the Play
    ''' button checks.
    ''' </summary>
    Private Sub btn_open_test_Click_1(sender As Object, e As EventArgs) Handles btn_open_test.Click
        Dim open As New OpenFileDialog
        open.Filter = "MP3 Files (*.mp3)|*.mp3"
        If open.ShowDialog() = DialogResult.OK Then
            pl.StopPlayback()
            ' sfAutodetect lets libZPlay pick the decoder from the file itself.
            pl.OpenFile(open.FileName, libZPlay.TStreamFormat.sfAutodetect)
            pl.GetStreamInfo(sinfo)
            TrackBar_reinhoeren.Maximum = sinfo.Length.sec
            lbl_lied_reinhoeren.Text = open.FileName
        End If
    End Sub

    Private Sub btn_play_test_Click_1(sender As Object, e As EventArgs) Handles btn_play_test.Click
        ' An empty label means no file has been opened yet, so Play is ignored.
        If lbl_lied_reinhoeren.Text = "" Then Exit Sub
        ' The timer runs only while playing, so the label and trackbar stay still while paused.
        Select Case playpause_reinhören
            Case "Play"
                pl.StartPlayback()
                Timer_reinhoeren.Start()
                playpause_reinhören = "Pause"
                btn_play_test.Text = "Pause"
                btn_play_test.BackColor = Color.Yellow
            Case "Pause"
                pl.PausePlayback()
                Timer_reinhoeren.Stop()
                playpause_reinhören = "Play"
                btn_play_test.Text = "Play"
                btn_play_test.BackColor = Color.Green
        End Select
    End Sub

    Private Sub TrackBar2_rnh_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar2_rnh.ValueChanged
        ' The same value goes to the left and right channel.
        pl.SetPlayerVolume(TrackBar2_rnh.Value, TrackBar2_rnh.Value)
    End Sub

    ''' <summary>
    ''' Resets the preview controls to zero. The file and its label stay, so Play can start it
    ''' again.
    ''' </summary>
    Private Sub btn_stop_test_Click_1(sender As Object, e As EventArgs) Handles btn_stop_test.Click
        pl.StopPlayback()
        Timer_reinhoeren.Stop()
        lbl_reinhoeren.Text = "00:00 | 00:00"
        playpause_reinhören = "Play"
        btn_play_test.Text = "Play"
        btn_play_test.BackColor = Color.Green
        TrackBar_reinhoeren.Value = 0
    End Sub

    Private Sub TrackBar_reinhoeren_Scroll_1(sender As Object, e As EventArgs) Handles TrackBar_reinhoeren.Scroll
        ' With tfSecond only the sec field of the position is set; the seek counts from the start
        ' of the stream.
        Dim temppos As libZPlay.TStreamTime
        temppos.sec = TrackBar_reinhoeren.Value
        pl.Seek(TTimeFormat.tfSecond, temppos, TSeekMethod.smFromBeginning)
        ' A paused or stopped preview plays on from there, so the button offering Pause holds true.
        ' The timer is restarted, so the label follows the new position.
        If playpause_reinhören = "Play" Then pl.StartPlayback()
        playpause_reinhören = "Pause"
        btn_play_test.Text = "Pause"
        btn_play_test.BackColor = Color.Yellow
        Timer_reinhoeren.Start()
    End Sub

    ''' <summary>
    ''' Combo index n selects wave-out device n for indexes 0 to 10; any other index, including -1,
    ''' changes nothing.
    ''' </summary>
    Private Sub cmb_soundcards_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_soundcards.SelectedIndexChanged
        Select Case cmb_soundcards.SelectedIndex
            Case 0
                pl.SetWaveOutDevice(0)
            Case 1
                pl.SetWaveOutDevice(1)
            Case 2
                pl.SetWaveOutDevice(2)
            Case 3
                pl.SetWaveOutDevice(3)
            Case 4
                pl.SetWaveOutDevice(4)
            Case 5
                pl.SetWaveOutDevice(5)
            Case 6
                pl.SetWaveOutDevice(6)
            Case 7
                pl.SetWaveOutDevice(7)
            Case 8
                pl.SetWaveOutDevice(8)
            Case 9
                pl.SetWaveOutDevice(9)
            Case 10
                pl.SetWaveOutDevice(10)
        End Select
    End Sub

    Private Sub lbl_lied_reinhoeren_Click(sender As Object, e As EventArgs) Handles lbl_lied_reinhoeren.Click
        ' Clicking the preview title appends its path to the playlist; an entry already in the
        ' list is added again.
        ListBox1.Items.Add(lbl_lied_reinhoeren.Text)
    End Sub

    ''' <summary>
    ''' Previews the selected playlist entry at once: it stops the current preview, opens and starts
    ''' the file, shows TabPage4 and sets the preview controls to the playing state.
    ''' </summary>
    Private Sub ReinhörenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReinhörenToolStripMenuItem.Click
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("Es ist nichts ausgewählt." +
                            vbNewLine + "Bitte erst einen Titel auswählen!", "Karneval Media Player",
                            MessageBoxButtons.OK)
        Else
            If File.Exists(ListBox1.SelectedItem) Then
                pl.StopPlayback()
                pl.OpenFile(ListBox1.SelectedItem, libZPlay.TStreamFormat.sfAutodetect)
                pl.GetStreamInfo(sinfo)
                ' The trackbar maximum must be set before the timer starts writing positions into
                ' it.
                TrackBar_reinhoeren.Maximum = sinfo.Length.sec
                lbl_lied_reinhoeren.Text = ListBox1.SelectedItem
                pl.StartPlayback()
                ' Brings TabPage4 to the front of TabControl2.
                TabControl2.SelectedTab = TabPage4
                Timer_reinhoeren.Start()
                playpause_reinhören = "Pause"
                btn_play_test.Text = "Pause"
                btn_play_test.BackColor = Color.Yellow

            Else
                MessageBox.Show("Die Datei scheint es dort nicht mehr zu geben." +
                            vbNewLine + "Oder der Pfad hat sich geändert", "Karneval Media Player",
                            MessageBoxButtons.OK)
            End If
        End If

    End Sub

    Private Sub EintragLöschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EintragLöschenToolStripMenuItem.Click
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("Es ist nichts ausgewählt." +
                            vbNewLine + "Bitte erst einen Titel auswählen!", "Karneval Media Player",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Only the list entry is removed; a deck already playing that file plays on.
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)

        End If
    End Sub

    'Funktion zum setzen der Vorschaubilder im Reiter Reinhören für Nummern

    Private Sub cmb_party_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmb_party.SelectedValueChanged
        ' The picture path is built from the year and event combo texts; when that file is
        ' missing, a placeholder picture is shown.
        If Not File.Exists("C:\KMP\" & cmb_year.Text & "\Nummern\" & cmb_party.Text & ".jpg") Then
            picbox_nummern.ImageLocation = "C:\KMP\placeholder_nummern.jpg"
        Else
            picbox_nummern.ImageLocation = "C:\KMP\" & cmb_year.Text & "\Nummern\" & cmb_party.Text & ".jpg"
        End If

    End Sub
    ''' <summary>
    ''' Lowers the shutter with an HTTP POST whose query holds go=close. The host comes from the
    ''' AdresseRollo app setting. This runs on the UI thread, so the form waits for the answer for
    ''' up to the 30000 ms timeout.
    ''' </summary>
    Private Sub btn_rollo_runter_Click(sender As Object, e As EventArgs) Handles btn_rollo_runter.Click
        Dim uri As String = "http://" & System.Configuration.ConfigurationManager.AppSettings("AdresseRollo") & "/roller/0?go=close"
        Dim oHttpWebRequest As WebRequest = WebRequest.Create(uri)
        oHttpWebRequest.Method = "POST"
        oHttpWebRequest.ContentType = "application/x-www-form-urlencoded"
        oHttpWebRequest.Timeout = 30000
        Try
            ' Opening and closing the request stream sends the POST with an empty body before the
            ' response is read.
            oHttpWebRequest.GetRequestStream().Close()
            Dim sResponse As String
            'Get response stream and parse
            Dim oHttpWebResponse As WebResponse = oHttpWebRequest.GetResponse()
            ' The response text is read in full and not used; only success or a WebException
            ' matters. Encoding.Default is the system code page.
            Dim oResponseReader As StreamReader = New StreamReader(oHttpWebResponse.GetResponseStream(), System.Text.Encoding.Default)
            sResponse = oResponseReader.ReadToEnd()
            oResponseReader.Close()
            oHttpWebResponse.Close()
            oHttpWebResponse = Nothing
        Catch ex As WebException
            ' An unreachable shutter or an error status is reported; the error's response is
            ' closed as well.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            MessageBox.Show("Das Rollo antwortet nicht: " & ex.Message, "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Raises the shutter with the same request, but with go=open.
    ''' </summary>
    Private Sub btn_rollo_hoch_Click(sender As Object, e As EventArgs) Handles btn_rollo_hoch.Click
        Dim uri As String = "http://" & System.Configuration.ConfigurationManager.AppSettings("AdresseRollo") & "/roller/0?go=open"
        Dim oHttpWebRequest As WebRequest = WebRequest.Create(uri)
        oHttpWebRequest.Method = "POST"
        oHttpWebRequest.ContentType = "application/x-www-form-urlencoded"
        oHttpWebRequest.Timeout = 30000
        Try
            oHttpWebRequest.GetRequestStream().Close()
            Dim sResponse As String
            'Get response stream and parse
            Dim oHttpWebResponse As WebResponse = oHttpWebRequest.GetResponse()
            Dim oResponseReader As StreamReader = New StreamReader(oHttpWebResponse.GetResponseStream(), System.Text.Encoding.Default)
            sResponse = oResponseReader.ReadToEnd()
            oResponseReader.Close()
            oHttpWebResponse.Close()
            oHttpWebResponse = Nothing
        Catch ex As WebException
            ' Closes the error response if the server sent one, then reports the failure.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            MessageBox.Show("Das Rollo antwortet nicht: " & ex.Message, "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title bar shows the version held in SharedState.
        Me.Text = "Karneval Media Player | Version: " + SharedState.aktuellversion_global

        ' The events come from the file that Form3 edits and Speichern writes. Without it the
        ' list starts empty.
        Dim filePath As String = "C:\KMP\Veranstaltungen.ver"
        If File.Exists(filePath) Then
            For Each line As String In File.ReadAllLines(filePath)
                If line.StartsWith("Veranstaltungen:") Then
                    ' Remove(0, 16) cuts the 16-character "Veranstaltungen:" prefix. Example:
                    ' "Veranstaltungen:Abc" adds "Abc". All other lines are ignored.
                    cmb_party.Items.Add(line.Remove(0, 16))
                End If
            Next
        End If

        ' The preview player is created here; all preview handlers call pl and so depend on this
        ' line.
        pl = New libZPlay.ZPlay()
    End Sub

    Private Sub frm_main_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Ends the whole application. Forms that are only hidden, such as this one while Form2 is
        ' shown, would otherwise keep it running.
        Application.Exit()
    End Sub

    Private Sub LizenzAnzeigenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LizenzAnzeigenToolStripMenuItem.Click
        ' The main form stays hidden while Form2 is shown.
        Me.Hide()
        Form2.Show()
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Application.Exit closes all open forms.
        Application.Exit()
    End Sub
End Class
