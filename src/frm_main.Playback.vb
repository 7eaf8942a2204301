' Runs the playback side of the main form, which holds seven embedded Windows Media Player
' controls. Player 1 also has a playlist, a seek bar, a progress bar, a scrolling title, mute,
' beamer mode and jump-to-time buttons. Timer1 refreshes each player's duration, position and
' remaining-time labels, and resets a player's controls once it stops. Timer2 loads the next
' playlist entry into player 1 after it stops, and Timer4 keeps player 1's seek and progress bars
' in step with its position. Button handlers flip the string flags playlistmode, shuffle and
' mutemode, and the timers read those flags on their next tick.
Option Explicit On

Imports WMPLib
Partial Public Class frm_main
    Inherits Form

    ''' <summary>
    ''' Polls all seven players one after another on each tick, and each player gets its own If
    ''' block. A playing player has its labels recomputed from the live media. A stopped player has
    ''' its labels set to 00:00 and its play button set back to a green "Play". A paused or loading
    ''' player matches neither branch, so its labels keep the last values shown.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs As TimeSpan
            Dim CurPos As TimeSpan
            Dim rest As TimeSpan


            ' The "mm\:ss" format prints only the minutes and seconds parts of the TimeSpan, so a
            ' 3725-second file (1:02:05) is shown as 02:05.
            dsecs = TimeSpan.FromSeconds(AxWindowsMediaPlayer1.currentMedia.duration)
            lbl_p1_duration.Text = dsecs.ToString("mm\:ss")

            CurPos = TimeSpan.FromSeconds(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
            lbl_curpos.Text = CurPos.ToString("mm\:ss")

            Dim dbauer As Integer
            ' The Double difference is stored in an Integer, so it is rounded to the nearest whole
            ' second, with ties going to the even number. For example, 200.7 − 10.2 = 190.5
            ' becomes 190 and is shown as 03:10.
            dbauer = (AxWindowsMediaPlayer1.currentMedia.duration) - (AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)
            rest = TimeSpan.FromSeconds(dbauer)

            lbl_rest.Text = rest.ToString("mm\:ss")

            ' Reads the mute setting and writes the same value back, so the net effect is to paint
            ' cmd_mute from the player's real state: green when muted, red otherwise. This also
            ' repaints the button if the mute was changed outside cmd_mute_Click.
            If AxWindowsMediaPlayer1.settings.mute = True Then
                cmd_mute.BackColor = Color.Green
                AxWindowsMediaPlayer1.settings.mute = True
            Else
                cmd_mute.BackColor = Color.Red
                AxWindowsMediaPlayer1.settings.mute = False
            End If
        ElseIf AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
            ' Resetting the playpause flag together with the caption keeps the flag and the button
            ' text in agreement for whatever code reads playpause to choose between playing and
            ' pausing.
            playpause = "Play"
            cmd_play_1.Text = "Play"
            cmd_play_1.BackColor = Color.Green
            ' Only player 1 also clears the seek bar, the progress bar and the status-bar title
            ' here, because those controls are tied to player 1 alone.
            GTrackBar_play1.Value = "0"
            ToolStripProgressBar1.Value = "0"
            ToolStripStatusLabel1.Text = ""
            lbl_p1_duration.Text = "00:00"
            lbl_curpos.Text = "00:00"
            lbl_rest.Text = "00:00"
        End If

        ' Players 2 to 7 use the same label arithmetic as player 1, without the mute sync and
        ' without the seek and progress bars.
        If AxWindowsMediaPlayer2.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs2 As TimeSpan
            Dim CurPos2 As TimeSpan
            Dim rest2 As TimeSpan


            dsecs2 = TimeSpan.FromSeconds(AxWindowsMediaPlayer2.currentMedia.duration)
            lbl_p2_duration.Text = dsecs2.ToString("mm\:ss")

            CurPos2 = TimeSpan.FromSeconds(AxWindowsMediaPlayer2.Ctlcontrols.currentPosition)
            lbl_curpos2.Text = CurPos2.ToString("mm\:ss")

            Dim dbauer2 As Integer
            dbauer2 = (AxWindowsMediaPlayer2.currentMedia.duration) - (AxWindowsMediaPlayer2.Ctlcontrols.currentPosition)
            rest2 = TimeSpan.FromSeconds(dbauer2)

            lbl_rest2.Text = rest2.ToString("mm\:ss")
        ElseIf AxWindowsMediaPlayer2.playState = WMPPlayState.wmppsStopped Then
            playpause2 = "Play"
            cmd_play_2.Text = "Play"
            cmd_play_2.BackColor = Color.Green
            lbl_p2_duration.Text = "00:00"
            lbl_curpos2.Text = "00:00"
            lbl_rest2.Text = "00:00"
        End If

        If AxWindowsMediaPlayer3.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs3 As TimeSpan
            Dim CurPos3 As TimeSpan
            Dim rest3 As TimeSpan


            dsecs3 = TimeSpan.FromSeconds(AxWindowsMediaPlayer3.currentMedia.duration)
            lbl_p3_duration.Text = dsecs3.ToString("mm\:ss")

            CurPos3 = TimeSpan.FromSeconds(AxWindowsMediaPlayer3.Ctlcontrols.currentPosition)
            lbl_curpos3.Text = CurPos3.ToString("mm\:ss")

            Dim dbauer3 As Integer
            dbauer3 = (AxWindowsMediaPlayer3.currentMedia.duration) - (AxWindowsMediaPlayer3.Ctlcontrols.currentPosition)
            rest3 = TimeSpan.FromSeconds(dbauer3)

            lbl_rest3.Text = rest3.ToString("mm\:ss")
        ElseIf AxWindowsMediaPlayer3.playState = WMPPlayState.wmppsStopped Then
            playpause3 = "Play"
            cmd_play_3.Text = "Play"
            cmd_play_3.BackColor = Color.Green
            lbl_p3_duration.Text = "00:00"
            lbl_curpos3.Text = "00:00"
            lbl_rest3.Text = "00:00"
        End If

        If AxWindowsMediaPlayer4.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs4 As TimeSpan
            Dim CurPos4 As TimeSpan
            Dim rest4 As TimeSpan


            dsecs4 = TimeSpan.FromSeconds(AxWindowsMediaPlayer4.currentMedia.duration)
            lbl_p4_duration.Text = dsecs4.ToString("mm\:ss")

            CurPos4 = TimeSpan.FromSeconds(AxWindowsMediaPlayer4.Ctlcontrols.currentPosition)
            lbl_curpos4.Text = CurPos4.ToString("mm\:ss")

            Dim dbauer4 As Integer
            dbauer4 = (AxWindowsMediaPlayer4.currentMedia.duration) - (AxWindowsMediaPlayer4.Ctlcontrols.currentPosition)
            rest4 = TimeSpan.FromSeconds(dbauer4)

            lbl_rest4.Text = rest4.ToString("mm\:ss")
        ElseIf AxWindowsMediaPlayer4.playState = WMPPlayState.wmppsStopped Then
            ' For players 4 to 7, the stopped branch also calls close() on the player before the
            ' labels are reset, which players 1 to 3 do not do.
            AxWindowsMediaPlayer4.close()
            playpause4 = "Play"
            cmd_play_4.Text = "Play"
            cmd_play_4.BackColor = Color.Green
            lbl_p4_duration.Text = "00:00"
            lbl_curpos4.Text = "00:00"
            lbl_rest4.Text = "00:00"
        End If

        If AxWindowsMediaPlayer5.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs5 As TimeSpan
            Dim CurPos5 As TimeSpan
            Dim rest5 As TimeSpan


            dsecs5 = TimeSpan.FromSeconds(AxWindowsMediaPlayer5.currentMedia.duration)
            lbl_p5_duration.Text = dsecs5.ToString("mm\:ss")

            CurPos5 = TimeSpan.FromSeconds(AxWindowsMediaPlayer5.Ctlcontrols.currentPosition)
            lbl_curpos5.Text = CurPos5.ToString("mm\:ss")

            Dim dbauer5 As Integer
            dbauer5 = (AxWindowsMediaPlayer5.currentMedia.duration) - (AxWindowsMediaPlayer5.Ctlcontrols.currentPosition)
            rest5 = TimeSpan.FromSeconds(dbauer5)

            lbl_rest5.Text = rest5.ToString("mm\:ss")
        ElseIf AxWindowsMediaPlayer5.playState = WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer5.close()
            playpause5 = "Play"
            cmd_play_5.Text = "Play"
            cmd_play_5.BackColor = Color.Green
            lbl_p5_duration.Text = "00:00"
            lbl_curpos5.Text = "00:00"
            lbl_rest5.Text = "00:00"
        End If

        If AxWindowsMediaPlayer6.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs6 As TimeSpan
            Dim CurPos6 As TimeSpan
            Dim rest6 As TimeSpan


            dsecs6 = TimeSpan.FromSeconds(AxWindowsMediaPlayer6.currentMedia.duration)
            lbl_p6_duration.Text = dsecs6.ToString("mm\:ss")

            CurPos6 = TimeSpan.FromSeconds(AxWindowsMediaPlayer6.Ctlcontrols.currentPosition)
            lbl_curpos6.Text = CurPos6.ToString("mm\:ss")

            Dim dbauer6 As Integer
            dbauer6 = (AxWindowsMediaPlayer6.currentMedia.duration) - (AxWindowsMediaPlayer6.Ctlcontrols.currentPosition)
            rest6 = TimeSpan.FromSeconds(dbauer6)

            lbl_rest6.Text = rest6.ToString("mm\:ss")
        ElseIf AxWindowsMediaPlayer6.playState = WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer6.close()
            playpause6 = "Play"
            cmd_play_6.Text = "Play"
            cmd_play_6.BackColor = Color.Green
            lbl_p6_duration.Text = "00:00"
            lbl_curpos6.Text = "00:00"
            lbl_rest6.Text = "00:00"
        End If

        If AxWindowsMediaPlayer7.playState = WMPPlayState.wmppsPlaying Then
            Dim dsecs7 As TimeSpan
            Dim CurPos7 As TimeSpan
            Dim rest7 As TimeSpan


            dsecs7 = TimeSpan.FromSeconds(AxWindowsMediaPlayer7.currentMedia.duration)
            lbl_p7_duration.Text = dsecs7.ToString("mm\:ss")

            CurPos7 = TimeSpan.FromSeconds(AxWindowsMediaPlayer7.Ctlcontrols.currentPosition)
            lbl_curpos7.Text = CurPos7.ToString("mm\:ss")

            Dim dbauer7 As Integer
            dbauer7 = (AxWindowsMediaPlayer7.currentMedia.duration) - (AxWindowsMediaPlayer7.Ctlcontrols.currentPosition)
            rest7 = TimeSpan.FromSeconds(dbauer7)

            lbl_rest7.Text = rest7.ToString("mm\:ss")
        ElseIf AxWindowsMediaPlayer7.playState = WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer7.close()
            playpause7 = "Play"
            cmd_play_7.Text = "Play"
            cmd_play_7.BackColor = Color.Green
            lbl_p7_duration.Text = "00:00"
            lbl_curpos7.Text = "00:00"
            lbl_rest7.Text = "00:00"
        End If


    End Sub

    ''' <summary>
    ''' Acts as the playlist engine for player 1. It does nothing unless playlistmode is "Yes" and
    ''' player 1 has reached the stopped state. When both hold, it picks the next ListBox1 entry,
    ''' loads its path into the player, and sets up the title display.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If playlistmode = "Yes" Then
            If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
                ' With no selection, SelectedIndex is -1 and is treated as before the first entry,
                ' so the next step selects item 0 when shuffle is off. Shuffle is only consulted
                ' here. From the last entry, the list always wraps to item 0; an empty list has
                ' no entry to go to.
                If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
                    ' Example with five entries and shuffle off: SelectedIndex 2 moves to 3, and
                    ' SelectedIndex 4 falls to the ElseIf branch below.
                    Dim songtitle As String
                    If shuffle = "An" Then
                        Dim shuffle2 As New Random
                        Dim shuffleindex As Integer
                        ' Random.Next excludes its upper bound, so shuffleindex lies in 0 to
                        ' Count−1 and any entry can be picked, including the one just played.
                        shuffleindex = shuffle2.Next(0, ListBox1.Items.Count)
                        ListBox1.SelectedIndex = shuffleindex
                    Else
                        ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
                    End If

                    ' Assigning URL loads the selected entry's text as the media path. Each
                    ' ListBox item is therefore expected to be a playable file path or URL.
                    AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem
                    ' The mute state is applied again after each new URL is loaded, driven by the
                    ' mutemode flag that cmd_mute_Click maintains.
                    If mutemode = "Muted" Then
                        cmd_mute.BackColor = Color.Green
                        AxWindowsMediaPlayer1.settings.mute = True
                    End If

                    songtitle = ListBox1.SelectedItem
                    ToolStripStatusLabel1.Text = ListBox1.SelectedItem
                    ' Sets up the scrolling title. When the label with the new text is wider than
                    ' panelLaufschrift, a second copy is placed 5 px after the first and
                    ' timerLaufschrift is started so the two copies scroll in a loop. A title that
                    ' fits is pinned at the left with scrolling turned off.
                    With lblLaufschrift1
                        .Text = songtitle
                        If .Width > panelLaufschrift.Width Then
                            lblLaufschrift2.Text = songtitle
                            timerLaufschrift.Enabled = True
                            ' The 5 px gap here must match the gap that timerLaufschrift_Tick uses
                            ' when it wraps the copies, or the text would jump at each wrap.
                            lblLaufschrift2.Left = .Left + .Width + 5
                        Else
                            .Left = 0
                            lblLaufschrift2.Text = ""
                            timerLaufschrift.Enabled = False
                        End If
                    End With
                ElseIf ListBox1.SelectedIndex = ListBox1.Items.Count - 1 AndAlso ListBox1.Items.Count > 0 Then
                    ' This branch repeats the loading and title setup of the branch above, but
                    ' starts again from item 0. The Count > 0 check stops an empty list from being
                    ' treated as sitting on its last entry.
                    ListBox1.SelectedIndex = 0
                    AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem
                    If mutemode = "Muted" Then
                        cmd_mute.BackColor = Color.Green
                        AxWindowsMediaPlayer1.settings.mute = True
                    End If
                    Dim songtitle As String
                    songtitle = ListBox1.SelectedItem
                    ToolStripStatusLabel1.Text = ListBox1.SelectedItem
                    With lblLaufschrift1
                        .Text = songtitle
                        If .Width > panelLaufschrift.Width Then
                            lblLaufschrift2.Text = songtitle
                            timerLaufschrift.Enabled = True
                            lblLaufschrift2.Left = .Left + .Width + 5
                        Else
                            .Left = 0
                            lblLaufschrift2.Text = ""
                            timerLaufschrift.Enabled = False
                        End If
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the seek bar and the status-bar progress bar matched to player 1's position, in
    ''' seconds, while it plays. The bar ranges are reset from the current item's duration on every
    ''' tick, so they follow a newly loaded file without extra setup.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            GTrackBar_play1.MinValue = "0"
            GTrackBar_play1.MaxValue = AxWindowsMediaPlayer1.Ctlcontrols.currentItem.duration
            GTrackBar_play1.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
            ToolStripProgressBar1.Minimum = "0"
            ToolStripProgressBar1.Maximum = AxWindowsMediaPlayer1.Ctlcontrols.currentItem.duration
            ' A ProgressBar throws ArgumentOutOfRangeException when Value exceeds Maximum. Because
            ' Maximum is the duration rounded to an Integer, the check skips ticks whose position
            ' lies past it. Example: duration 187.4 gives Maximum 187, so a position of 187.45 is
            ' skipped.
            If AxWindowsMediaPlayer1.Ctlcontrols.currentPosition <= ToolStripProgressBar1.Maximum Then
                Dim progressbarvalue As Integer
                ' Rounded to a whole second: a position of 62.6 shows as 63.
                progressbarvalue = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
                ToolStripProgressBar1.Value = progressbarvalue
            End If

        End If
    End Sub

    ''' <summary>
    ''' Pausing Timer4 while the seek-bar thumb is held stops the tick from dragging the thumb back
    ''' to the playing position in the middle of a drag.
    ''' </summary>
    Private Sub GTrackBar1_MouseDown(sender As Object, e As MouseEventArgs) Handles GTrackBar_play1.MouseDown
        Timer4.Stop()
    End Sub

    Private Sub GTrackBar1_MouseUp(sender As Object, e As MouseEventArgs) Handles GTrackBar_play1.MouseUp
        ' Seeks to the released thumb value, which is in seconds because Timer4 sets the bar's
        ' range to the duration. Timer4 is restarted only after the seek, so its next tick reads
        ' the new position.
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = GTrackBar_play1.Value

        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Beamer mode: while player 1 plays and beamermode is "Yes", switches it to full screen. The
    ''' fullScreen check makes this happen once per switch instead of on every tick, and it runs
    ''' again if full screen is left while playback continues.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            If beamermode = "Yes" Then
                If Not AxWindowsMediaPlayer1.fullScreen Then
                    Dim myScreen = Screen.PrimaryScreen

                    ' The form is hidden while it is moved and the player changes to full screen,
                    ' and it is shown again only after it has been placed.
                    Me.Hide()
                    Me.StartPosition = FormStartPosition.Manual
                    ' Moves the form by (1921, 100) from the primary screen's origin before
                    ' fullScreen is set.
                    Me.Location = myScreen.Bounds.Location + New Point(1921, 100)
                    AxWindowsMediaPlayer1.fullScreen = True
                    ' Centers the form on the primary monitor using integer division. Example: a
                    ' 1920 px wide monitor and a 1000 px wide form give x = 460.
                    Dim x = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                    Dim y = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2


                    Me.Location = New Point(x, y)
                    Me.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scrolls both title copies 1 px left per tick. When the second copy reaches x ≤ 1, the copies
    ''' are reset to 0 and to width + 5. The second copy then sits where the first one started, so
    ''' the loop appears seamless. Example: a 300 px wide label wraps after about 304 ticks.
    ''' </summary>
    Private Sub timerLaufschrift_Tick(sender As Object, e As EventArgs) Handles timerLaufschrift.Tick
        With lblLaufschrift1
            .Left -= 1
        End With
        With lblLaufschrift2
            .Left -= 1
        End With
        If lblLaufschrift2.Left <= 1 Then
            lblLaufschrift1.Left = 0
            lblLaufschrift2.Left = lblLaufschrift1.Width + 5
        End If
    End Sub

    ''' <summary>
    ''' Jump-to-time buttons: each one seeks player 1 to the number of seconds typed in its paired
    ''' text box, and an empty box does nothing. The text is converted implicitly to a number, so
    ''' "12.5" seeks to 12.5 s. Text that cannot be converted raises an InvalidCastException.
    ''' </summary>
    Private Sub cmd_zugabe1_Click(sender As Object, e As EventArgs) Handles cmd_zugabe1.Click
        If txt_zugabe1.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe1.Text
            ' The seek bar is moved at once so it does not show the old position until the next
            ' Timer4 tick.
            GTrackBar_play1.Value = txt_zugabe1.Text
        End If

    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe2.
    ''' </summary>
    Private Sub cmd_zugabe2_Click(sender As Object, e As EventArgs) Handles cmd_zugabe2.Click
        If txt_zugabe2.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe2.Text
            GTrackBar_play1.Value = txt_zugabe2.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe3.
    ''' </summary>
    Private Sub cmd_zugabe3_Click(sender As Object, e As EventArgs) Handles cmd_zugabe3.Click
        If txt_zugabe3.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe3.Text
            GTrackBar_play1.Value = txt_zugabe3.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe4.
    ''' </summary>
    Private Sub cmd_zugabe4_Click(sender As Object, e As EventArgs) Handles cmd_zugabe4.Click
        If txt_zugabe4.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe4.Text
            GTrackBar_play1.Value = txt_zugabe4.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe5.
    ''' </summary>
    Private Sub cmd_zugabe5_Click(sender As Object, e As EventArgs) Handles cmd_zugabe5.Click
        If txt_zugabe5.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe5.Text
            GTrackBar_play1.Value = txt_zugabe5.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe6.
    ''' </summary>
    Private Sub cmd_zugabe6_Click(sender As Object, e As EventArgs) Handles cmd_zugabe6.Click
        If txt_zugabe6.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe6.Text
            GTrackBar_play1.Value = txt_zugabe6.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe7.
    ''' </summary>
    Private Sub cmd_zugabe7_Click(sender As Object, e As EventArgs) Handles cmd_zugabe7.Click
        If txt_zugabe7.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe7.Text
            GTrackBar_play1.Value = txt_zugabe7.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe8.
    ''' </summary>
    Private Sub cmd_zugabe8_Click(sender As Object, e As EventArgs) Handles cmd_zugabe8.Click
        If txt_zugabe8.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe8.Text
            GTrackBar_play1.Value = txt_zugabe8.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe9.
    ''' </summary>
    Private Sub cmd_zugabe9_Click(sender As Object, e As EventArgs) Handles cmd_zugabe9.Click
        If txt_zugabe9.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe9.Text
            GTrackBar_play1.Value = txt_zugabe9.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe10.
    ''' </summary>
    Private Sub cmd_zugabe10_Click(sender As Object, e As EventArgs) Handles cmd_zugabe10.Click
        If txt_zugabe10.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe10.Text
            GTrackBar_play1.Value = txt_zugabe10.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe11.
    ''' </summary>
    Private Sub cmd_zugabe11_Click(sender As Object, e As EventArgs) Handles cmd_zugabe11.Click
        If txt_zugabe11.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe11.Text
            GTrackBar_play1.Value = txt_zugabe11.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as cmd_zugabe1_Click, using txt_zugabe12.
    ''' </summary>
    Private Sub cmd_zugabe12_Click(sender As Object, e As EventArgs) Handles cmd_zugabe12.Click
        If txt_zugabe12.Text = "" Then
            Exit Sub
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = txt_zugabe12.Text
            GTrackBar_play1.Value = txt_zugabe12.Text
        End If
    End Sub

    ''' <summary>
    ''' Filters the keys typed into the time box. Empty Case branches let the top-row digits,
    ''' Backspace and the numeric-keypad decimal key through, and every other key is suppressed.
    ''' Keypad digits (NumPad0 to NumPad9) are not in the D0 to D9 range, so they are blocked.
    ''' </summary>
    Private Sub txt_zugabe1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_zugabe1.KeyDown
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
            Case Keys.Back
            Case Keys.Decimal
            Case Else
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Same key filter as txt_zugabe1_KeyDown.
    ''' </summary>
    Private Sub txt_zugabe2_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_zugabe2.KeyDown
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
            Case Keys.Back
            Case Keys.Decimal
            Case Else
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Same key filter as txt_zugabe1_KeyDown.
    ''' </summary>
    Private Sub txt_zugabe3_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_zugabe3.KeyDown
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
            Case Keys.Back
            Case Keys.Decimal
            Case Else
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Same key filter as txt_zugabe1_KeyDown.
    ''' </summary>
    Private Sub txt_zugabe4_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_zugabe4.KeyDown
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
            Case Keys.Back
            Case Keys.Decimal
            Case Else
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the playlistmode flag that Timer2 checks. Switching it on enables the shuffle button
    ''' in its off color (red). Switching it off also forces shuffle to "Aus" and disables that
    ''' button, so shuffle can only be active while playlist mode is on. Any value other than "Yes"
    ''' or "No" leaves everything unchanged.
    ''' </summary>
    Private Sub cmd_playlist_1_Click(sender As Object, e As EventArgs) Handles cmd_playlist_1.Click

        Select Case playlistmode
            Case "No"
                playlistmode = "Yes"
                cmd_playlist_1.BackColor = Color.Green
                cmd_shuffle.Enabled = True
                cmd_shuffle.BackColor = Color.Red
            Case "Yes"
                playlistmode = "No"
                cmd_playlist_1.BackColor = Color.Red
                shuffle = "Aus"
                cmd_shuffle.BackColor = Color.Gray
                cmd_shuffle.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Toggles mutemode together with the real mute setting of player 1. Timer2 reads mutemode to
    ''' mute each newly loaded playlist entry again, and Timer1 repaints the button from the
    ''' player's actual mute state.
    ''' </summary>
    Private Sub cmd_mute_Click(sender As Object, e As EventArgs) Handles cmd_mute.Click
        Select Case mutemode
            Case "NotMuted"
                mutemode = "Muted"
                cmd_mute.BackColor = Color.Green
                AxWindowsMediaPlayer1.settings.mute = True
            Case "Muted"
                mutemode = "NotMuted"
                cmd_mute.BackColor = Color.Red
                AxWindowsMediaPlayer1.settings.mute = False
        End Select


    End Sub

    ''' <summary>
    ''' Reads the player's current "Loop" mode on every click instead of storing it, so the button
    ''' follows the player's setting. Looping is then turned on with a green button or off with a
    ''' red one.
    ''' </summary>
    Private Sub cmd_loop_Click(sender As Object, e As EventArgs) Handles cmd_loop.Click
        Dim gettingloop As Boolean
        gettingloop = AxWindowsMediaPlayer1.settings.getMode("Loop")
        If gettingloop = "False" Then
            cmd_loop.BackColor = Color.Green
            AxWindowsMediaPlayer1.settings.setMode("Loop", True)
        ElseIf gettingloop = "True" Then
            cmd_loop.BackColor = Color.Red
            AxWindowsMediaPlayer1.settings.setMode("Loop", False)
        End If
    End Sub

    ''' <summary>
    ''' Same loop toggle as cmd_loop_Click, for player 2.
    ''' </summary>
    Private Sub cmd_loop2_Click(sender As Object, e As EventArgs) Handles cmd_loop2.Click
        Dim gettingloop2 As Boolean
        gettingloop2 = AxWindowsMediaPlayer2.settings.getMode("Loop")
        If gettingloop2 = "False" Then
            cmd_loop2.BackColor = Color.Green
            AxWindowsMediaPlayer2.settings.setMode("Loop", True)
        ElseIf gettingloop2 = "True" Then
            cmd_loop2.BackColor = Color.Red
            AxWindowsMediaPlayer2.settings.setMode("Loop", False)
        End If
    End Sub

    ''' <summary>
    ''' Same loop toggle as cmd_loop_Click, for player 3.
    ''' </summary>
    Private Sub cmd_loop3_Click(sender As Object, e As EventArgs) Handles cmd_loop3.Click
        Dim gettingloop3 As Boolean
        gettingloop3 = AxWindowsMediaPlayer3.settings.getMode("Loop")
        If gettingloop3 = "False" Then
            cmd_loop3.BackColor = Color.Green
            AxWindowsMediaPlayer3.settings.setMode("Loop", True)
        ElseIf gettingloop3 = "True" Then
            cmd_loop3.BackColor = Color.Red
            AxWindowsMediaPlayer3.settings.setMode("Loop", False)
        End If
    End Sub

    ''' <summary>
    ''' Same loop toggle as cmd_loop_Click, for player 4.
    ''' </summary>
    Private Sub cmd_loop4_Click(sender As Object, e As EventArgs) Handles cmd_loop4.Click
        Dim gettingloop4 As Boolean
        gettingloop4 = AxWindowsMediaPlayer4.settings.getMode("Loop")
        If gettingloop4 = "False" Then
            cmd_loop4.BackColor = Color.Green
            AxWindowsMediaPlayer4.settings.setMode("Loop", True)
        ElseIf gettingloop4 = "True" Then
            cmd_loop4.BackColor = Color.Red
            AxWindowsMediaPlayer4.settings.setMode("Loop", False)
        End If
    End Sub

    ''' <summary>
    ''' Same loop toggle as cmd_loop_Click, for player 5.
    ''' </summary>
    Private Sub cmd_loop5_Click(sender As Object, e As EventArgs) Handles cmd_loop5.Click
        Dim gettingloop5 As Boolean
        gettingloop5 = AxWindowsMediaPlayer5.settings.getMode("Loop")
        If gettingloop5 = "False" Then
            cmd_loop5.BackColor = Color.Green
            AxWindowsMediaPlayer5.settings.setMode("Loop", True)
        ElseIf gettingloop5 = "True" Then
            cmd_loop5.BackColor = Color.Red
            AxWindowsMediaPlayer5.settings.setMode("Loop", False)
        End If
    End Sub

    ''' <summary>
    ''' Same loop toggle as cmd_loop_Click, for player 6.
    ''' </summary>
    Private Sub cmd_loop6_Click(sender As Object, e As EventArgs) Handles cmd_loop6.Click
        Dim gettingloop6 As Boolean
        gettingloop6 = AxWindowsMediaPlayer6.settings.getMode("Loop")
        If gettingloop6 = "False" Then
            cmd_loop6.BackColor = Color.Green
            AxWindowsMediaPlayer6.settings.setMode("Loop", True)
        ElseIf gettingloop6 = "True" Then
            cmd_loop6.BackColor = Color.Red
            AxWindowsMediaPlayer6.settings.setMode("Loop", False)
        End If
    End Sub

    ''' <summary>
    ''' Same loop toggle as cmd_loop_Click, for player 7.
    ''' </summary>
    Private Sub cmd_loop7_Click(sender As Object, e As EventArgs) Handles cmd_loop7.Click
        Dim gettingloop7 As Boolean
        gettingloop7 = AxWindowsMediaPlayer7.settings.getMode("Loop")
        If gettingloop7 = "False" Then
            cmd_loop7.BackColor = Color.Green
            AxWindowsMediaPlayer7.settings.setMode("Loop", True)
        ElseIf gettingloop7 = "True" Then
            cmd_loop7.BackColor = Color.Red
            AxWindowsMediaPlayer7.settings.setMode("Loop", False)
        End If
    End Sub

End Class
