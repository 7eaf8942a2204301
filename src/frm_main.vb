' Drives several media player decks on the main form. Open dialogs put a chosen path into a deck's
' text box, or for deck 1 into the ListBox1 playlist, and that deck's Play button or key then
' loads the path into its AxWindowsMediaPlayer. Each deck keeps a string state (playpause,
' playpause2 and so on) holding "Play" or "Pause", set together with its Play button's caption and
' color, so the caption names what the next click will do. Stop handlers close the player and put
' that state back to "Play", so the next Play loads the file again. Deck 1 also reacts to keys in
' ListBox1 for loading, pausing, deleting, muting and looping.
Imports System.IO
Imports System.Windows.Forms
Imports WMPLib
Imports AxWMPLib

Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''AxWindowsMediaPlayer1 Steuerelement.
    '''</summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer

    '''<summary>
    '''AxWindowsMediaPlayer2 Steuerelement.
    '''</summary>
    Friend WithEvents AxWindowsMediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer

    '''<summary>
    '''AxWindowsMediaPlayer3 Steuerelement.
    '''</summary>
    Friend WithEvents AxWindowsMediaPlayer3 As AxWMPLib.AxWindowsMediaPlayer

    '''<summary>
    '''AxWindowsMediaPlayer4 Steuerelement.
    '''</summary>
    Friend WithEvents AxWindowsMediaPlayer4 As AxWMPLib.AxWindowsMediaPlayer

    '''<summary>
    '''AxWindowsMediaPlayer5 Steuerelement.
    '''</summary>
    Friend WithEvents AxWindowsMediaPlayer5 As AxWMPLib.AxWindowsMediaPlayer

    '''<summary>
    '''AxWindowsMediaPlayer6 Steuerelement.
    '''</summary>
    Friend WithEvents AxWindowsMediaPlayer6 As AxWMPLib.AxWindowsMediaPlayer

    '''<summary>
    '''lbl_p1_duration Steuerelement.
    '''</summary>
    Friend WithEvents lbl_p1_duration As System.Windows.Forms.Label

    '''<summary>
    '''lbl_curpos Steuerelement.
    '''</summary>
    Friend WithEvents lbl_curpos As System.Windows.Forms.Label

    '''<summary>
    '''GTrackBar_play1 Steuerelement.
    '''</summary>
    Friend WithEvents GTrackBar_play1 As gTrackBar.gTrackBar

    '''<summary>
    '''TextBox2 Steuerelement.
    '''</summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

    '''<summary>
    '''TextBox5 Steuerelement.
    '''</summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox

    '''<summary>
    '''ListBox1 Steuerelement.
    '''</summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox

    '''<summary>
    '''TextBox24 Steuerelement.
    '''</summary>
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox

    '''<summary>
    '''cmd_shuffle Steuerelement.
    '''</summary>
    Friend WithEvents cmd_shuffle As System.Windows.Forms.Button

    '''<summary>
    '''panelLaufschrift Steuerelement.
    '''</summary>
    Friend WithEvents panelLaufschrift As System.Windows.Forms.Panel

    '''<summary>
    '''lblLaufschrift2 Steuerelement.
    '''</summary>
    Friend WithEvents lblLaufschrift2 As System.Windows.Forms.Label

    '''<summary>
    '''lblLaufschrift1 Steuerelement.
    '''</summary>
    Friend WithEvents lblLaufschrift1 As System.Windows.Forms.Label

    '''<summary>
    '''ToolStripProgressBar1 Steuerelement.
    '''</summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar

    '''<summary>
    '''ToolStripStatusLabel1 Steuerelement.
    '''</summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

    '''<summary>
    '''TextBox11 Steuerelement.
    '''</summary>
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox

    '''<summary>
    '''lbl_rest6 Steuerelement.
    '''</summary>
    Friend WithEvents lbl_rest6 As System.Windows.Forms.Label

    '''<summary>
    '''lbl_curpos6 Steuerelement.
    '''</summary>
    Friend WithEvents lbl_curpos6 As System.Windows.Forms.Label

    '''<summary>
    '''lbl_p6_duration Steuerelement.
    '''</summary>
    Friend WithEvents lbl_p6_duration As System.Windows.Forms.Label

    '''<summary>
    '''cmd_play_6 Steuerelement.
    '''</summary>
    Friend WithEvents cmd_play_6 As System.Windows.Forms.Button

    '''<summary>
    '''TextBox9 Steuerelement.
    '''</summary>
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox

    '''<summary>
    '''lbl_rest5 Steuerelement.
    '''</summary>
    Friend WithEvents lbl_rest5 As System.Windows.Forms.Label

     'Ab hier alle "SONGPLAYER-Player

    '****************************************************************************************************************************************
    'PLAY 1 STARTEN+PAUSE
    '****************************************************************************************************************************************
    Private Sub cmd_play_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_1.Click
        ' Play switches deck 1 exactly as the Space key in the playlist does.
        ListBox1_KeyDown(ListBox1, New KeyEventArgs(Keys.Space))
    End Sub

    '****************************************************************************************************************************************
    'PLAY 2 STARTEN+PAUSE+TITEL einsetzen
    '****************************************************************************************************************************************
    Private Sub cmd_play_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_2.Click

        ' With an empty path the click does nothing at all: state, caption and color stay, and a
        ' deck that is already playing cannot be paused from here.
        If TextBox2.Text <> "" Then

            ' Same toggle as deck 5, using TextBox2 and AxWindowsMediaPlayer2.
            Select Case playpause2
                ' "Play" means the deck is idle or paused and the button offers to start it; the
                ' click switches to "Pause", so the yellow button then offers to pause.
                Case "Play"
                    playpause2 = "Pause"
                    cmd_play_2.Text = "Pause"
                    cmd_play_2.BackColor = Color.Yellow
                    ' A paused player resumes at its position. In any other state, such as before
                    ' the first start or after cmd_stop_2, the path is read from TextBox2 again.
                    ' Example: a title paused at 1:20 resumes at 1:20 even if TextBox2 now holds a
                    ' different file.
                    If AxWindowsMediaPlayer2.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayer2.Ctlcontrols.play()
                    Else
                        AxWindowsMediaPlayer2.URL = TextBox2.Text
                    End If

                    Exit Sub

                ' Pausing keeps the loaded media and its position, which the paused check above
                ' relies on when the next click resumes.
                Case "Pause"
                    playpause2 = "Play"
                    cmd_play_2.Text = "Play"
                    cmd_play_2.BackColor = Color.Green
                    AxWindowsMediaPlayer2.Ctlcontrols.pause()

                    Exit Sub

            End Select

        End If

    End Sub

    '****************************************************************************************************************************************
    'PLAY 3 STARTEN+PAUSE+TITEL einsetzen
    '****************************************************************************************************************************************
    Private Sub cmd_play_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_3.Click

        ' TextBox5 is filled by cmd_open_3, so until a file has been chosen this deck ignores
        ' clicks.
        If TextBox5.Text <> "" Then

            ' Same toggle as deck 5, using TextBox5 and AxWindowsMediaPlayer3.
            Select Case playpause3
                Case "Play"
                    playpause3 = "Pause"
                    cmd_play_3.Text = "Pause"
                    cmd_play_3.BackColor = Color.Yellow
                    ' Only a paused player resumes; a stopped or closed one takes the path branch
                    ' instead.
                    If AxWindowsMediaPlayer3.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayer3.Ctlcontrols.play()
                    Else
                        ' Assigning URL replaces whatever deck 3 held before, so a path chosen
                        ' while the deck is paused only takes effect after cmd_stop_3 has closed
                        ' the player.
                        AxWindowsMediaPlayer3.URL = TextBox5.Text
                    End If

                    Exit Sub

                ' The green "Play" caption after this click marks the deck as paused and ready to
                ' resume.
                Case "Pause"
                    playpause3 = "Play"
                    cmd_play_3.Text = "Play"
                    cmd_play_3.BackColor = Color.Green
                    AxWindowsMediaPlayer3.Ctlcontrols.pause()

                    Exit Sub

            End Select

        End If

    End Sub

    '****************************************************************************************************************************************
    'PLAY 4 STARTEN+PAUSE+TITEL einsetzen
    '****************************************************************************************************************************************
    Private Sub cmd_play_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_4.Click

        ' TextBox7 is the path box that cmd_open_4 fills; an empty box makes the click do nothing.
        If TextBox7.Text <> "" Then

            ' Same toggle as deck 5, using TextBox7 and AxWindowsMediaPlayer4.
            Select Case playpause4
                Case "Play"
                    playpause4 = "Pause"
                    cmd_play_4.Text = "Pause"
                    cmd_play_4.BackColor = Color.Yellow
                    ' Resuming keeps the position of the title already loaded into deck 4.
                    If AxWindowsMediaPlayer4.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayer4.Ctlcontrols.play()
                    Else
                        ' Loading by URL starts from the file in TextBox7, whatever was loaded
                        ' before.
                        AxWindowsMediaPlayer4.URL = TextBox7.Text
                    End If

                    Exit Sub

                ' Pausing here is what makes the paused check above true on the next click.
                Case "Pause"
                    playpause4 = "Play"
                    cmd_play_4.Text = "Play"
                    cmd_play_4.BackColor = Color.Green
                    AxWindowsMediaPlayer4.Ctlcontrols.pause()

                    Exit Sub

            End Select

        End If

    End Sub

    '****************************************************************************************************************************************
    'PLAY 5 STARTEN+PAUSE+TITEL einsetzen
    '****************************************************************************************************************************************
    Private Sub cmd_play_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_5.Click

        ' TextBox9 receives its path from cmd_open_5; empty means no action and no change of
        ' state.
        If TextBox9.Text <> "" Then

            ' playpause5 must hold "Play" or "Pause"; any other value matches neither case, so the
            ' click is ignored and the button keeps its caption.
            Select Case playpause5
                Case "Play"
                    playpause5 = "Pause"
                    cmd_play_5.Text = "Pause"
                    cmd_play_5.BackColor = Color.Yellow
                    ' The player's own play state, not playpause5, decides between resuming and
                    ' loading again.
                    If AxWindowsMediaPlayer5.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayer5.Ctlcontrols.play()
                    Else
                        AxWindowsMediaPlayer5.URL = TextBox9.Text
                    End If

                    Exit Sub

                ' Pause leaves the media loaded, so the player reports paused and the next click
                ' resumes it.
                Case "Pause"
                    playpause5 = "Play"
                    cmd_play_5.Text = "Play"
                    cmd_play_5.BackColor = Color.Green
                    AxWindowsMediaPlayer5.Ctlcontrols.pause()

                    Exit Sub

            End Select

        End If

    End Sub

    '****************************************************************************************************************************************
    'PLAY 6 STARTEN+PAUSE+TITEL einsetzen
    '****************************************************************************************************************************************
    Private Sub cmd_play_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_6.Click

        ' TextBox11 holds the path chosen with cmd_open_6.
        If TextBox11.Text <> "" Then

            Select Case playpause6
                Case "Play"
                    playpause6 = "Pause"
                    cmd_play_6.Text = "Pause"
                    cmd_play_6.BackColor = Color.Yellow
                    ' Resume when paused, otherwise load TextBox11 afresh.
                    If AxWindowsMediaPlayer6.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayer6.Ctlcontrols.play()
                    Else
                        AxWindowsMediaPlayer6.URL = TextBox11.Text
                    End If

                    Exit Sub

                ' The button turns green with "Play" so the next click resumes.
                Case "Pause"
                    playpause6 = "Play"
                    cmd_play_6.Text = "Play"
                    cmd_play_6.BackColor = Color.Green
                    AxWindowsMediaPlayer6.Ctlcontrols.pause()

                    Exit Sub

            End Select

        End If

    End Sub

    '****************************************************************************************************************************************
    'PLAY 7 STARTEN+PAUSE+TITEL einsetzen
    '****************************************************************************************************************************************
    Private Sub cmd_play_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_play_7.Click

        ' TextBox33 is the path box for deck 7, filled by cmd_open_7.
        If TextBox33.Text <> "" Then

            Select Case playpause7
                Case "Play"
                    playpause7 = "Pause"
                    cmd_play_7.Text = "Pause"
                    cmd_play_7.BackColor = Color.Yellow
                    ' Only a paused AxWindowsMediaPlayer7 resumes; any other state reloads the
                    ' path.
                    If AxWindowsMediaPlayer7.playState = WMPLib.WMPPlayState.wmppsPaused Then
                        AxWindowsMediaPlayer7.Ctlcontrols.play()
                    Else
                        AxWindowsMediaPlayer7.URL = TextBox33.Text
                    End If

                    Exit Sub

                ' Pausing deck 7 keeps its title and position for the next click.
                Case "Pause"
                    playpause7 = "Play"
                    cmd_play_7.Text = "Play"
                    cmd_play_7.BackColor = Color.Green
                    AxWindowsMediaPlayer7.Ctlcontrols.pause()

                    Exit Sub

            End Select

        End If

    End Sub

    '****************************************************************************************************************************************
    'STOP 1 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_1.Click

        ' close releases the media, so the player is no longer paused; the next Play then goes
        ' through the Space path's load branch and starts the first playlist entry rather than the
        ' selected one.
        AxWindowsMediaPlayer1.close()

        ' The remaining time, length and position labels go back to zero until a new title sets
        ' them.
        lbl_rest.Text = "00:00"
        lbl_p1_duration.Text = "00:00"
        lbl_curpos.Text = "00:00"

        ' Back to "Play" so the next click on cmd_play_1 or Space starts playback instead of
        ' calling pause.
        playpause = "Play"
        cmd_play_1.Text = "Play"
        cmd_play_1.BackColor = Color.Green

        'Fortschrittsbalken und LW Trackbar auf Null zurücksetzen
        GTrackBar_play1.Value = "0"
        ' Deck 1's stop also resets the progress bar and the trackbar, which the stops of decks 2
        ' to 7 do not touch.
        ToolStripProgressBar1.Value = "0"
        'Tooltips Status-Label leerräumen
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    '****************************************************************************************************************************************
    'STOP 2 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_2.Click
        ' Closing deck 2 leaves its path in TextBox2, so pressing Play afterwards loads the same
        ' file again from the start.
        AxWindowsMediaPlayer2.close()

        lbl_rest2.Text = "00:00"
        lbl_p2_duration.Text = "00:00"
        lbl_curpos2.Text = "00:00"

        ' Resetting the state lets that next click take the "Play" branch; without it the click
        ' would call pause on a closed player.
        playpause2 = "Play"
        cmd_play_2.Text = "Play"
        cmd_play_2.BackColor = Color.Green

    End Sub

    '****************************************************************************************************************************************
    'STOP 3 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_3.Click
        ' Deck 3's path in TextBox5 survives the stop, so Play reloads it from the beginning.
        AxWindowsMediaPlayer3.close()

        lbl_rest3.Text = "00:00"
        lbl_p3_duration.Text = "00:00"
        lbl_curpos3.Text = "00:00"

        ' State, caption and color go back together so they keep agreeing.
        playpause3 = "Play"
        cmd_play_3.Text = "Play"
        cmd_play_3.BackColor = Color.Green

    End Sub

    '****************************************************************************************************************************************
    'STOP 4 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_4.Click
        ' After close deck 4 is not paused any more, so cmd_play_4 reads TextBox7 anew.
        AxWindowsMediaPlayer4.close()

        lbl_rest4.Text = "00:00"
        lbl_p4_duration.Text = "00:00"
        lbl_curpos4.Text = "00:00"

        ' Resetting to "Play" makes the next click start the deck.
        playpause4 = "Play"
        cmd_play_4.Text = "Play"
        cmd_play_4.BackColor = Color.Green

    End Sub

    '****************************************************************************************************************************************
    'STOP 5 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_5.Click

        ' Once deck 5 is closed, the next Play loads the TextBox9 path instead of resuming.
        AxWindowsMediaPlayer5.close()

        lbl_rest5.Text = "00:00"
        lbl_p5_duration.Text = "00:00"
        lbl_curpos5.Text = "00:00"

        ' Resetting to "Play" keeps playpause5 in step with the button caption.
        playpause5 = "Play"
        cmd_play_5.Text = "Play"
        cmd_play_5.BackColor = Color.Green

    End Sub

    '****************************************************************************************************************************************
    'STOP 6 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_6.Click
        ' Once deck 6 is closed, the next Play takes TextBox11 from the start.
        AxWindowsMediaPlayer6.close()

        lbl_rest6.Text = "00:00"
        lbl_p6_duration.Text = "00:00"
        lbl_curpos6.Text = "00:00"

        ' The deck is ready to be started again.
        playpause6 = "Play"
        cmd_play_6.Text = "Play"
        cmd_play_6.BackColor = Color.Green

    End Sub

    '****************************************************************************************************************************************
    'STOP 7 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_7.Click
        ' Closing deck 7 makes the next Play load TextBox33 again.
        AxWindowsMediaPlayer7.close()

        lbl_rest7.Text = "00:00"
        lbl_p7_duration.Text = "00:00"
        lbl_curpos7.Text = "00:00"

        ' Reset so the toggle in cmd_play_7 begins with the start branch.
        playpause7 = "Play"
        cmd_play_7.Text = "Play"
        cmd_play_7.BackColor = Color.Green

    End Sub

    '****************************************************************************************************************************************
    'STOP FADE11 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_fade11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_fade11.Click
        ' Besides closing its own deck, this stop ends playlist mode and shuffle, the same
        ' settings the fade22 stop resets, so stopping either fade deck switches both off.
        AxWindowsMediaPlayerFade11.close()

        lbl_rest_fade11.Text = "00:00"
        lbl_duration_fade11.Text = "00:00"
        lbl_cur_pos_fade11.Text = "00:00"

        ' The fade deck's toggle starts over from "Play".
        playpause_fade11 = "Play"
        cmd_play_fade11.Text = "Play"
        cmd_play_fade11.BackColor = Color.Green

        ' playlistmode "No" together with a red cmd_playlist_1 is the off state.
        playlistmode = "No"
        cmd_playlist_1.BackColor = Color.Red

        ' shuffle "Aus" with a gray, disabled cmd_shuffle button keeps shuffle from being switched
        ' on while playlist mode is off.
        shuffle = "Aus"
        cmd_shuffle.BackColor = Color.Gray
        cmd_shuffle.Enabled = False

    End Sub

    '****************************************************************************************************************************************
    'STOP FADE22 X-  DEN Button zum stoppen-freigaben+zeiten löschen usw...
    '****************************************************************************************************************************************
    Private Sub cmd_stop_fade22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_stop_fade22.Click
        ' Same reset pattern as the fade11 stop, applied to AxWindowsMediaPlayerFade22 and its
        ' labels.
        AxWindowsMediaPlayerFade22.close()

        lbl_rest_fade22.Text = "00:00"
        lbl_duration_fade22.Text = "00:00"
        lbl_cur_pos_fade22.Text = "00:00"

        playpause_fade22 = "Play"
        cmd_play_fade22.Text = "Play"
        cmd_play_fade22.BackColor = Color.Green

        ' Playlist mode and shuffle are shared, so this clears them just as the fade11 stop does.
        playlistmode = "No"
        cmd_playlist_1.BackColor = Color.Red

        shuffle = "Aus"
        cmd_shuffle.BackColor = Color.Gray
        cmd_shuffle.Enabled = False

        ' Unlike the fade11 stop, this one puts pbImage1 back into PictureBox2.
        PictureBox2.Image = pbImage1

    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_1"
    '****************************************************************************************************************************************


    Private Sub cmd_open_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_1.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog1.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog1.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' The start folder is built from the two combo boxes: with cmb_year "X" and cmb_party "Y"
        ' it becomes C:\KMP\X\Y.
        OpenFileDialog1.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        ' Clearing FileName keeps the previous selection from showing again when the dialog
        ' reopens.
        OpenFileDialog1.FileName = ""

        ' On OK the selected files are appended after the existing playlist entries in the order
        ' FileNames returns them, without any duplicate check; Cancel leaves ListBox1 unchanged.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'jetzt in Listbox auflisten
            ListBox1.Items.AddRange(OpenFileDialog1.FileNames)

        End If
    End Sub

    '****************************************************************************************************************************************
    'Playlist einladen über Button "cmd_open_m3u_neu_Click"
    '****************************************************************************************************************************************
    Private Sub cmd_open_m3u_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_m3u_neu.Click
        ' A new dialog is created on each click, so its filter, title and folder are set here
        ' every time.
        Dim opf As New OpenFileDialog
        Dim m3u, c As String

        opf.Filter = "M3U Files (*.m3u)|*.m3u"
        opf.Title = "NUR M3U Playlists sind hier erlaubt!"
        opf.InitialDirectory = "C:\Playlists\"

        ' Cancel skips reading, and the playlist stays as it was.
        If opf.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ReadAllLines reads the whole file at once; each line is checked on its own and added
            ' in file order after the current entries.
            For Each m3u In System.IO.File.ReadAllLines(opf.FileName)
                ' InStr returns the 1-based position of "C:" or 0, and a nonzero result counts as
                ' True, so any line containing "C:" anywhere is added unchanged. Lines holding
                ' neither "C:" nor "..\", for example comment lines starting with "#", are
                ' skipped.
                If InStr(m3u, "C:") Then
                    Me.ListBox1.Items.Add(m3u)
                ElseIf InStr(m3u, "..\") Then
                    ' Every "..\" in the line becomes "C:\", so "..\Musik\a.mp3" turns into
                    ' "C:\Musik\a.mp3". A line that also holds "C:" was added as it stands above.
                    c = m3u.Replace("..\", "C:\")
                    Me.ListBox1.Items.Add(c)
                End If
            Next

        End If
    End Sub
    Private Sub OpenFileDialog8_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog8.FileOk

    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_2 X-"
    '****************************************************************************************************************************************
    Private Sub cmd_open_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_2.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog2.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog2.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' Same start folder rule as cmd_open_1, built from cmb_year and cmb_party.
        OpenFileDialog2.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        OpenFileDialog2.FileName = ""

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the single FileName is taken; it waits in TextBox2 until cmd_play_2 reads it.
            TextBox2.Text = OpenFileDialog2.FileName

        End If

    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_3 X-"
    '****************************************************************************************************************************************
    Private Sub cmd_open_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_3.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog3.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog3.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' The folder follows the current year and party selection each time the dialog opens.
        OpenFileDialog3.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        OpenFileDialog3.FileName = ""

        If OpenFileDialog3.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Replacing TextBox5 while deck 3 is paused does not change what plays, because
            ' cmd_play_3 resumes a paused player instead of reading the box.
            TextBox5.Text = OpenFileDialog3.FileName

        End If
    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_4 X-"
    '****************************************************************************************************************************************
    Private Sub cmd_open_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_4.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog4.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog4.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' Each open dialog recomputes the folder, so changing the combo boxes affects the next
        ' open.
        OpenFileDialog4.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        OpenFileDialog4.FileName = ""

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' TextBox7 is the source cmd_play_4 loads from once the deck is not paused.
            TextBox7.Text = OpenFileDialog4.FileName

        End If
    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_5 X-"
    '****************************************************************************************************************************************
    Private Sub cmd_open_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_5.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog5.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog5.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' FileName is cleared above so the dialog opens without a preselected file.
        OpenFileDialog5.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        OpenFileDialog5.FileName = ""

        If OpenFileDialog5.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The new path is used by cmd_play_5 only after a stop or before the first start.
            TextBox9.Text = OpenFileDialog5.FileName

        End If
    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_6 X-"
    '****************************************************************************************************************************************
    Private Sub cmd_open_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_6.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog6.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog6.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' Same combo box based start folder as the other open buttons.
        OpenFileDialog6.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        OpenFileDialog6.FileName = ""

        If OpenFileDialog6.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' TextBox11 feeds cmd_play_6.
            TextBox11.Text = OpenFileDialog6.FileName

        End If
    End Sub

    '****************************************************************************************************************************************
    'Einzeltitel einladen über Button "cmd_open_7 X-"
    '****************************************************************************************************************************************
    Private Sub cmd_open_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_open_7.Click
        'Einstellungen für Dialog zur Titelwahl
        OpenFileDialog7.Filter = "MP3 Files (*.mp3)|*.mp3|Alle Dateien (*.*)|*.*"
        OpenFileDialog7.Title = "Bitte wählen Sie die gewünschten Medien aus."
        ' Folder rule as above, for deck 7's own dialog.
        OpenFileDialog7.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        OpenFileDialog7.FileName = ""

        If OpenFileDialog7.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' TextBox33 feeds cmd_play_7; nothing plays until that button is clicked.
            TextBox33.Text = OpenFileDialog7.FileName

        End If
    End Sub

    '****************************************************************************************************************************************
    'Hier in der Listbox auf DoppelClick einen Titel zum Play ausgewählt wurde...
    '****************************************************************************************************************************************
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick

        ' Without a selection the double-click does nothing and the deck state stays as it is.
        If ListBox1.SelectedIndex <> -1 Then
            ' The item is the path string added by cmd_open_1 or the M3U loader; a path whose file
            ' has been moved or deleted goes to the message branch.
            If File.Exists(ListBox1.SelectedItem) Then
                ' Assigning URL replaces whatever deck 1 held, paused or not.
                AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem.ToString
                'jetzt Mute oder nicht Teil angehen
                If mutemode = "Muted" Then
                    cmd_mute.BackColor = Color.Green
                    AxWindowsMediaPlayer1.settings.mute = True
                End If

                ' Funktioniert auch so, dass der Text komplett übertragen wird. Wenn kürzer als gleichfalls klein
                Dim strMediaplayer1 As String = ListBox1.SelectedItem
                ' The full path goes to the status bar as well as to the scrolling label.
                ToolStripStatusLabel1.Text = ListBox1.SelectedItem
                With lblLaufschrift1
                    .Text = strMediaplayer1
                    ' The width is read after the text is set, so a path wider than
                    ' panelLaufschrift starts the marquee with a second copy 5 pixels behind the
                    ' first. Example: lblLaufschrift1 at Left 0 with Width 400 puts
                    ' lblLaufschrift2 at Left 405.
                    If .Width > panelLaufschrift.Width Then
                        lblLaufschrift2.Text = strMediaplayer1
                        timerLaufschrift.Enabled = True
                        lblLaufschrift2.Left = .Left + .Width + 5
                    Else
                        ' A short path is pinned to the left edge and the second copy is emptied,
                        ' so the marquee of a longer previous title stops.
                        .Left = 0
                        lblLaufschrift2.Text = ""
                        timerLaufschrift.Enabled = False
                    End If
                End With

            Else
                ' For a missing file player 1 is not touched; only the button state goes back to
                ' "Play".
                MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" & vbCrLf & "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.None)
                playpause = "Play"
                cmd_play_1.Text = "Play"
                cmd_play_1.BackColor = Color.Green

                Exit Sub

            End If

            'damit wird von PLAY nach PAUSE gewechselt...wenn Play gedrückt wird alle Titel stoppen...
            playpause = "Pause"
            ' Reached only after a successful load, so the yellow button offers Pause while the
            ' new title runs.
            cmd_play_1.Text = "Pause"
            cmd_play_1.BackColor = Color.Yellow

        End If

    End Sub

    '****************************************************************************************************************************************
    'ListBox ENTF Taste aktiviert
    '****************************************************************************************************************************************
    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        'Enter-Taste 
        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty playlist does nothing.
            If ListBox1.Items.Count <> 0 Then
                'Nur ein Eintrag?
                If ListBox1.Items.Count = 1 Then
                    'auswählen...
                    ListBox1.SelectedIndex = 0
                    ' With exactly one entry it has just been selected automatically, so Enter
                    ' works even without a click on it; the steps below match
                    ' ListBox1_DoubleClick.
                    If File.Exists(ListBox1.SelectedItem) Then
                        AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem
                        'jetzt Mute oder nicht Teil angehen
                        If mutemode = "Muted" Then
                            cmd_mute.BackColor = Color.Green
                            AxWindowsMediaPlayer1.settings.mute = True
                        End If

                        ' Funktioniert auch so, dass der Text komplett übertragen wird. Wenn kürzer als gleichfalls klein
                        Dim strMediaplayer1 As String = ListBox1.SelectedItem
                        ToolStripStatusLabel1.Text = ListBox1.SelectedItem
                        With lblLaufschrift1
                            .Text = strMediaplayer1
                            If .Width > panelLaufschrift.Width Then
                                lblLaufschrift2.Text = strMediaplayer1
                                timerLaufschrift.Enabled = True
                                lblLaufschrift2.Left = .Left + .Width + 5
                            Else
                                .Left = 0
                                lblLaufschrift2.Text = ""
                                timerLaufschrift.Enabled = False
                            End If
                        End With

                    Else
                        MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" & vbCrLf & "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.None)
                        playpause = "Play"
                        cmd_play_1.Text = "Play"
                        cmd_play_1.BackColor = Color.Green

                        Exit Sub

                    End If

                    ' The single entry was loaded, so the deck now offers Pause.
                    playpause = "Pause"
                    cmd_play_1.Text = "Pause"
                    cmd_play_1.BackColor = Color.Yellow


                ElseIf ListBox1.SelectedIndex = -1 Then
                    ' With two or more entries Enter needs a selection; without one only this
                    ' message appears and the player is not touched.
                    MessageBox.Show("Es ist nichts ausgewählt." & vbCrLf & "Bitte erst einen Titel auswählen!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.None)

                ElseIf File.Exists(ListBox1.SelectedItem) Then
                    ' The selected entry is loaded the same way as in ListBox1_DoubleClick,
                    ' including the mute and marquee steps.
                    AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem
                    'jetzt Mute oder nicht Teil angehen
                    If mutemode = "Muted" Then
                        cmd_mute.BackColor = Color.Green
                        AxWindowsMediaPlayer1.settings.mute = True
                    End If

                    ' Funktioniert auch so, dass der Text komplett übertragen wird. Wenn kürzer als gleichfalls klein
                    Dim strMediaplayer1 As String = ListBox1.SelectedItem
                    ToolStripStatusLabel1.Text = ListBox1.SelectedItem
                    With lblLaufschrift1
                        .Text = strMediaplayer1
                        If .Width > panelLaufschrift.Width Then
                            lblLaufschrift2.Text = strMediaplayer1
                            timerLaufschrift.Enabled = True
                            lblLaufschrift2.Left = .Left + .Width + 5
                        Else
                            .Left = 0
                            lblLaufschrift2.Text = ""
                            timerLaufschrift.Enabled = False
                        End If
                    End With

                    ' Button and state switch to "Pause" only when the file was found.
                    playpause = "Pause"
                    cmd_play_1.Text = "Pause"
                    cmd_play_1.BackColor = Color.Yellow

                Else
                    ' The selected path no longer exists, so the deck is put back to "Play" and
                    ' nothing is loaded.
                    MessageBox.Show("Diese Datei gibt es so leider nicht mehr!" & vbCrLf & "Bitte Dateinamen und Pfad überprüfen!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.None)
                    playpause = "Play"
                    cmd_play_1.Text = "Play"
                    cmd_play_1.BackColor = Color.Green

                    Exit Sub

                End If

            End If

        End If

        'Space-Taste für Pause!
        If e.KeyCode = Keys.Space Then
            ' Space acts only when the playlist has entries; with an empty list it neither pauses
            ' nor resumes, even if player 1 is still playing.
            If ListBox1.Items.Count > 0 Then
                ' cmd_play_1 sends a Space here too, so button and key share this one toggle.
                Select Case playpause
                    Case "Play"
                        playpause = "Pause"
                        cmd_play_1.Text = "Pause"
                        cmd_play_1.BackColor = Color.Yellow
                        ' A paused player resumes where it stopped. Otherwise the selection jumps
                        ' to the first entry and that entry is loaded: with entry 3 selected and
                        ' the deck stopped, Space plays entry 1. This branch does no File.Exists
                        ' check, mute step or marquee update as Enter does.
                        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                            AxWindowsMediaPlayer1.Ctlcontrols.play()
                        Else
                            ListBox1.SelectedIndex = 0
                            AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem
                        End If

                        Exit Select

                    ' Pausing keeps the title loaded, so the next Space resumes it.
                    Case "Pause"
                        playpause = "Play"
                        cmd_play_1.Text = "Play"
                        cmd_play_1.BackColor = Color.Green
                        AxWindowsMediaPlayer1.Ctlcontrols.pause()

                        Exit Select

                End Select
            End If
        End If

        ' The remaining keys are handled in one Select; Enter and Space have no case here, so they
        ' are handled only by the blocks above.
        Select Case e.KeyCode

            Case Keys.Delete

                ' Delete without a selection only shows a message.
                If ListBox1.SelectedIndex = -1 Then
                    MessageBox.Show("Es ist nichts ausgewählt." & vbCrLf & "Bitte erst einen Titel auswählen!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' RemoveAt takes the entry out of the list; player 1 keeps playing it if it
                    ' was already loaded.
                    Me.ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                    ' Two Down-arrow presses are queued for the focused control, normally ListBox1
                    ' since it raised this KeyDown, to move the selection on after the removal.
                    SendKeys.Send("{DOWN}")
                    SendKeys.Send("{DOWN}")
                End If

            Case Keys.M
                ' M flips the mute of player 1 and colors cmd_mute green for muted and red for
                ' audible; mutemode stays as it is, so with "Muted" the next load mutes again.
                Select Case AxWindowsMediaPlayer1.settings.mute
                    Case "False"
                        cmd_mute.BackColor = Color.Green
                        AxWindowsMediaPlayer1.settings.mute = True

                        Exit Select

                    Case "True"
                        cmd_mute.BackColor = Color.Red
                        AxWindowsMediaPlayer1.settings.mute = False

                        Exit Select

                End Select

            Case Keys.L
                ' L flips player 1's Loop mode, read with getMode and written with setMode,
                ' coloring cmd_loop green for on and red for off.
                Select Case AxWindowsMediaPlayer1.settings.getMode("Loop")
                    Case "False"
                        cmd_loop.BackColor = Color.Green
                        AxWindowsMediaPlayer1.settings.setMode("Loop", True)

                        Exit Select

                    Case "True"
                        cmd_loop.BackColor = Color.Red
                        AxWindowsMediaPlayer1.settings.setMode("Loop", False)

                End Select

        End Select

    End Sub

    '****************************************************************************************************************************************
    'klick-en des Buttons cmd_del_pl1_entry1, damit wird nun ein eintrag der PLAYLIST gelöscht (listbox1)
    '****************************************************************************************************************************************
    Private Sub cmd_del_pl1_entry_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_del_pl1_entry_1.Click
        ' Same removal as the Delete key but without the Down-arrow presses, so the selection is
        ' not moved afterwards.
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("Es ist nichts ausgewählt." & vbCrLf & "Bitte erst einen Titel auswählen!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' The removed entry is only taken out of the list; player 1 is not stopped.
            Me.ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If

    End Sub

    '****************************************************************************************************************************************
    'klick-en des Buttons cmd_del_pl1_all...
    '****************************************************************************************************************************************
    Private Sub cmd_del_pl1_all_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_del_pl1_all_1.Click
        ' Any answer other than Yes leaves the playlist as it is.
        Dim result As DialogResult = MessageBox.Show("Playlist wirklich löschen...", "Wirklich löschen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            ' Clearing the list does not close player 1, so a title already loaded keeps playing;
            ' TextBox24 is emptied along with the list.
            Me.ListBox1.Items.Clear()
            Me.TextBox24.Clear()
        End If
    End Sub


End Class
