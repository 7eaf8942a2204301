' Wires the main form's mixer and playback-side controls: beamer full-screen switching, speech
' output, notes, per-player volume sliders, playlist drag-and-drop, external lighting scene
' commands and a two-deck crossfading DJ mode. Mode flags live in SharedState as string pairs
' ("Yes"/"No", "An"/"Aus", "Muted", "Minimiert"/"Ausklappen") that the toggle handlers flip and
' the timers read. ListBox1 holds full file paths and is the shared playlist for the path opener
' and for both fade decks. Timer_fade_test drives the DJ decks AxWindowsMediaPlayerFade11 and
' AxWindowsMediaPlayerFade22; each deck loads the next playlist entry into the other when its own
' song nears its end. TabControl1_Selected starts and stops that timer and the marquee timers, so
' the DJ logic only runs while the "DJ Modus" tab is shown.
Imports System.IO


Partial Public Class frm_main
    Inherits Form

    ''' <summary>
    ''' Toggles beamer mode and moves main player 1 into or out of full screen. Pressing B on the
    ''' form runs the same logic through frm_main_KeyDown.
    ''' </summary>
    Private Sub cmd_beamer_1_Click(sender As Object, e As EventArgs) Handles cmd_beamer_1.Click
        ' Only the exact strings "No" and "Yes" are switched. Any other value leaves the mode and
        ' the button colour unchanged. Green marks beamer on, red marks it off.
        Select Case SharedState.beamermode
            Case "No"
                SharedState.beamermode = "Yes"
                cmd_beamer_1.BackColor = Color.Green
            Case "Yes"
                SharedState.beamermode = "No"
                cmd_beamer_1.BackColor = Color.Red
        End Select

        ' The full-screen switch only happens while player 1 is playing. Turning the mode on while
        ' stopped just records the flag.
        Select Case SharedState.beamermode
            Case "Yes"
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                    Dim mainScreen As Screen = Screen.PrimaryScreen
                    Me.Hide()
                    ' The hidden form is first moved to the fixed offset from the primary screen's
                    ' origin before full screen is set on the player. Afterwards it is recentred
                    ' on the primary monitor and shown again.
                    Me.Location = mainScreen.Bounds.Location + New Point(1921, 100)
                    AxWindowsMediaPlayer1.fullScreen = True
                    ' Integer division centres the form. Example: a 1920x1080 primary monitor and
                    ' a 1355x887 form give x = (1920-1355)\2 = 282 and y = (1080-887)\2 = 96.
                    Dim x As Integer = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                    Dim y As Integer = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2
                    Me.Location = New Point(x, y)
                    Me.Show()
                End If
            Case Else
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                    AxWindowsMediaPlayer1.fullScreen = False
                End If
        End Select
    End Sub

    Private Sub btn_pcspeak_Click(sender As Object, e As EventArgs) Handles btn_pcspeak.Click
        ' Late-binds the SAPI.SpVoice COM object and speaks whatever is in TBTextToSpeech. With
        ' the default flags, Speak runs synchronously, so the UI waits until the text has been
        ' spoken.
        CreateObject("SAPI.spvoice").speak(TBTextToSpeech.Text)
    End Sub


    ''' <summary>
    ''' This handler and the three below only fill TBTextToSpeech with a fixed phrase on mouse
    ''' press. Nothing is spoken until btn_pcspeak is clicked.
    ''' </summary>
    Private Sub txt_thanks_MouseDown(sender As Object, e As MouseEventArgs) Handles txt_thanks.MouseDown
        TBTextToSpeech.Text = "Vielen Dank!"
    End Sub

    Private Sub txt_spider_MouseDown(sender As Object, e As MouseEventArgs) Handles txt_spider.MouseDown
        TBTextToSpeech.Text = "Ich glaub ich Spinne!"
    End Sub

    Private Sub txt_ghost_MouseDown(sender As Object, e As MouseEventArgs) Handles txt_ghost.MouseDown
        TBTextToSpeech.Text = "Geh mir nicht auf die Nerven!"
    End Sub

    Private Sub txt_ok_MouseDown(sender As Object, e As MouseEventArgs) Handles txt_ok.MouseDown
        TBTextToSpeech.Text = "Ohhkidoki!"
    End Sub

    ''' <summary>
    ''' Notes placeholder: the text "Notizbereich" is removed on focus only when it is still
    ''' unchanged, so real notes are never wiped by focusing.
    ''' </summary>
    Private Sub txt_notes_1_GotFocus(sender As Object, e As EventArgs) Handles txt_notes_1.GotFocus
        If txt_notes_1.Text = "Notizbereich" Then
            txt_notes_1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Restores the placeholder when the box is left empty. Text containing only spaces counts as
    ''' content and is kept.
    ''' </summary>
    Private Sub txt_notes_1_LostFocus(sender As Object, e As EventArgs) Handles txt_notes_1.LostFocus
        If txt_notes_1.Text = "" Then
            txt_notes_1.Text = "Notizbereich"
        End If
    End Sub

    ''' <summary>
    ''' Resets the session after a Yes/No confirmation. It clears notes and the playlist, sets
    ''' txt_zugabe1 to txt_zugabe12 back to 30 through 360 in steps of 30, and empties the listed
    ''' text boxes.
    ''' </summary>
    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs)
        Dim result As DialogResult = MessageBox.Show("ALLE Songs, Nummern, Notizen und Einstellungen werden gelöscht...", "Wirklich löschen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            txt_notes_1.Clear()
            ListBox1.Items.Clear()
            txt_notes_bel.Clear()
            txt_zugabe1.Text = 30
            txt_zugabe2.Text = 60
            txt_zugabe3.Text = 90
            txt_zugabe4.Text = 120
            txt_zugabe5.Text = 150
            txt_zugabe6.Text = 180
            txt_zugabe7.Text = 210
            txt_zugabe8.Text = 240
            txt_zugabe9.Text = 270
            txt_zugabe10.Text = 300
            txt_zugabe11.Text = 330
            txt_zugabe12.Text = 360
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            TextBox5.Clear()
            TextBox6.Clear()
            TextBox7.Clear()
            TextBox8.Clear()
            TextBox9.Clear()
            TextBox10.Clear()
            TextBox11.Clear()
            TextBox24.Clear()
            TextBox32.Clear()
            TextBox33.Clear()
            TBTextToSpeech.Clear()
        End If
    End Sub


    ''' <summary>
    ''' The mute button is green whenever player 1 ends up muted. The slider value is always written
    ''' to the volume, so the level is kept for when mute is lifted.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        ' In "Muted" mode, moving the slider never unmutes. It only changes the stored volume.
        If SharedState.mutemode = "Muted" Then
            cmd_mute.BackColor = Color.Green
            AxWindowsMediaPlayer1.settings.volume = TrackBar1.Value
            AxWindowsMediaPlayer1.settings.mute = True
        Else
            ' A slider value of 0 also mutes, even when mute mode is off.
            If TrackBar1.Value = 0 Then
                cmd_mute.BackColor = Color.Green
                AxWindowsMediaPlayer1.settings.volume = TrackBar1.Value
                AxWindowsMediaPlayer1.settings.mute = True
            Else
                ' Mute is cleared before the new volume is applied, so the change is heard at
                ' once.
                cmd_mute.BackColor = Color.Red
                AxWindowsMediaPlayer1.settings.mute = False
                AxWindowsMediaPlayer1.settings.volume = TrackBar1.Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' The same pattern applies to players 2 to 7 through their own sliders. The volume follows the
    ''' slider, and 0 mutes while any other value unmutes.
    ''' </summary>
    Private Sub TrackBar3_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar3.ValueChanged
        AxWindowsMediaPlayer2.settings.volume = TrackBar3.Value
        If TrackBar3.Value = 0 Then
            AxWindowsMediaPlayer2.settings.mute = True
        Else
            AxWindowsMediaPlayer2.settings.mute = False
        End If
    End Sub

    Private Sub TrackBar5_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar5.ValueChanged
        AxWindowsMediaPlayer3.settings.volume = TrackBar5.Value
        If TrackBar5.Value = 0 Then
            AxWindowsMediaPlayer3.settings.mute = True
        Else
            AxWindowsMediaPlayer3.settings.mute = False
        End If
    End Sub

    Private Sub TrackBar7_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar7.ValueChanged
        AxWindowsMediaPlayer4.settings.volume = TrackBar7.Value
        If TrackBar7.Value = 0 Then
            AxWindowsMediaPlayer4.settings.mute = True
        Else
            AxWindowsMediaPlayer4.settings.mute = False
        End If
    End Sub

    Private Sub TrackBar9_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar9.ValueChanged
        AxWindowsMediaPlayer5.settings.volume = TrackBar9.Value
        If TrackBar9.Value = 0 Then
            AxWindowsMediaPlayer5.settings.mute = True
        Else
            AxWindowsMediaPlayer5.settings.mute = False
        End If
    End Sub

    Private Sub TrackBar11_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar11.ValueChanged
        AxWindowsMediaPlayer6.settings.volume = TrackBar11.Value
        If TrackBar11.Value = 0 Then
            AxWindowsMediaPlayer6.settings.mute = True
        Else
            AxWindowsMediaPlayer6.settings.mute = False
        End If
    End Sub

    Private Sub TrackBar13_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar13.ValueChanged
        AxWindowsMediaPlayer7.settings.volume = TrackBar13.Value
        If TrackBar13.Value = 0 Then
            AxWindowsMediaPlayer7.settings.mute = True
        Else
            AxWindowsMediaPlayer7.settings.mute = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the form between two widths (1355 collapsed, 1630 expanded) at a fixed height of
    ''' 887. The arrow text on the button changes to match, and the form is recentred on the primary
    ''' monitor.
    ''' </summary>
    Private Sub btn_extend_Click(sender As Object, e As EventArgs) Handles btn_extend.Click
        Dim x As Integer
        Dim y As Integer

        ' Example for expanding on a 1920-pixel-wide primary monitor: x = (1920-1630)\2 = 145.
        ' Only the strings "Minimiert" and "Ausklappen" cause a change.
        Select Case SharedState.extended
            Case "Minimiert"
                SharedState.extended = "Ausklappen"
                Me.btn_extend.Text = "<"
                Me.Size = New Size(1630, 887)
                x = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                y = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2
                Me.Location = New Point(x, y)
            Case "Ausklappen"
                SharedState.extended = "Minimiert"
                Me.btn_extend.Text = ">"
                Me.Size = New Size(1355, 887)
                x = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                y = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2
                Me.Location = New Point(x, y)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the Windows Sound control panel through rundll32.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Call Shell("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl", vbNormalFocus)
    End Sub


    ''' <summary>
    ''' Clears only txt_notes_1 after confirmation. The placeholder text is not put back until the
    ''' box gains focus and then loses it again.
    ''' </summary>
    Private Sub cmd_notes_del_1_Click(sender As Object, e As EventArgs) Handles cmd_notes_del_1.Click
        Dim result As DialogResult = MessageBox.Show("Notitzen wirklich löschen...", "Wirklich löschen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            txt_notes_1.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Flips shuffle between "Aus" and "An". The fade timer reads this flag when it picks the next
    ''' playlist entry.
    ''' </summary>
    Private Sub cmd_shuffle_Click(sender As Object, e As EventArgs) Handles cmd_shuffle.Click
        Select Case SharedState.shuffle
            Case "Aus"
                SharedState.shuffle = "An"
                cmd_shuffle.BackColor = Color.Green
            Case "An"
                SharedState.shuffle = "Aus"
                cmd_shuffle.BackColor = Color.Red
        End Select
    End Sub


    ''' <summary>
    ''' Offers the Copy effect only for file drops. For any other data format the effect is left
    ''' unchanged, so the drop is refused.
    ''' </summary>
    Private Sub ListBox1_DragOver(sender As Object, e As DragEventArgs) Handles ListBox1.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' DragEnter offers every effect for file drops. DragOver then narrows this to Copy while the
    ''' pointer moves over the list.
    ''' </summary>
    Private Sub ListBox1_DragEnter(sender As Object, e As DragEventArgs) Handles ListBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.All
    End Sub

    ''' <summary>
    ''' Each dropped path is appended in the order the shell delivers it. Existing entries are not
    ''' checked, so the same file can be listed twice.
    ''' </summary>
    Private Sub ListBox1_DragDrop(sender As Object, e As DragEventArgs) Handles ListBox1.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim strFiles() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
            For i As Integer = 0 To strFiles.Length - 1
                ListBox1.Items.Add(strFiles(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' The B key toggles beamer mode with the same steps as cmd_beamer_1_Click.
    ''' </summary>
    Private Sub frm_main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.B Then
            ' If any of the listed text inputs has focus, the empty branch lets the B be typed as
            ' text instead of toggling the beamer.
            If TBTextToSpeech.Focused = True Or TextBox2.Focused = True Or TextBox3.Focused = True Or TextBox4.Focused = True Or TextBox5.Focused = True Or TextBox6.Focused = True Or TextBox7.Focused = True Or TextBox8.Focused = True Or TextBox9.Focused = True Or TextBox10.Focused = True Or TextBox11.Focused = True Or txt_notes_1.Focused = True Or TextBox15.Focused = True Or TextBox32.Focused = True Or TextBox33.Focused = True Or txt_notes_bel.Focused = True Then
            Else
                Select Case SharedState.beamermode
                    Case "No"
                        SharedState.beamermode = "Yes"
                        cmd_beamer_1.BackColor = Color.Green
                    Case "Yes"
                        SharedState.beamermode = "No"
                        cmd_beamer_1.BackColor = Color.Red
                End Select

                Select Case SharedState.beamermode
                    Case "Yes"
                        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                            Dim mainScreen As Screen = Screen.PrimaryScreen
                            Me.Hide()
                            Me.Location = mainScreen.Bounds.Location + New Point(1921, 100)
                            AxWindowsMediaPlayer1.fullScreen = True
                            Dim x As Integer = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                            Dim y As Integer = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2
                            Me.Location = New Point(x, y)
                            Me.Show()
                        End If
                    Case Else
                        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                            AxWindowsMediaPlayer1.fullScreen = False
                        End If
                End Select
            End If
        End If
    End Sub

    Private Sub btnIP_Click(sender As Object, e As EventArgs) Handles btnIP.Click
        ' /k keeps the console window open after ipconfig prints, and the window starts minimized.
        Call Shell("cmd /k ipconfig", vbMinimizedFocus)
    End Sub

    ''' <summary>
    ''' Opens Explorer in the folder of the selected playlist path. Without a selection it shows a
    ''' message and stops there.
    ''' </summary>
    Private Sub PfadÖffnenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PfadÖffnenToolStripMenuItem.Click
        If ListBox1.SelectedIndex = -1 Then
            MessageBox.Show("Es ist nichts ausgewählt." + vbCrLf + "Bitte erst einen Titel auswählen!", "Karneval Media Player")
            Exit Sub
        End If

        ' The file is checked first so that a moved or deleted entry gives a message instead of
        ' opening a folder that may not exist.
        If (System.IO.File.Exists(CStr(ListBox1.SelectedItem)) = True) Then
            Dim sDirectory As String = My.Computer.FileSystem.GetFileInfo(ListBox1.SelectedItem).DirectoryName
            Process.Start("explorer.exe", sDirectory)
        Else
            MessageBox.Show("Die Datei scheint es dort nicht mehr zu geben." + vbCrLf + "Oder der Pfad hat sich geändert", "Karneval Media Player")
        End If
    End Sub

    ''' <summary>
    ''' The four "Step" buttons and the black-scene button send the same command line and differ
    ''' only in the scene identifier.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'Start Szene "Step 1"
        Dim PathToExe As String = "C:\PC_DIMMER\PC_DIMMER_CMD.exe "
        Dim Computer As String = "127.0.0.1 10160 "
        Dim Scene As String = "start_scene {369D2FC7-D8BF-4F11-814A-A73879CEE2DD}"
        ' The trailing spaces in PathToExe and Computer separate the arguments. The quote
        ' characters keep "start_scene {id}" together as one argument, and the tool runs with a
        ' hidden window.
        Call Shell(PathToExe & Computer & Chr(34) & Scene & Chr(34), AppWinStyle.Hide)
    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'Start Szene "Step 2"
        Dim PathToExe As String = "C:\PC_DIMMER\PC_DIMMER_CMD.exe "
        Dim Computer As String = "127.0.0.1 10160 "
        Dim Scene As String = "start_scene {22C607E8-21B7-44CD-918A-F2DD5911C482}"
        Call Shell(PathToExe & Computer & Chr(34) & Scene & Chr(34), AppWinStyle.Hide)
    End Sub


    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'Start Szene "Step 3"
        Dim PathToExe As String = "C:\PC_DIMMER\PC_DIMMER_CMD.exe "
        Dim Computer As String = "127.0.0.1 10160 "
        Dim Scene As String = "start_scene {3DCDF178-D479-4BD4-99B2-14EFFCFF6575}"
        Call Shell(PathToExe & Computer & Chr(34) & Scene & Chr(34), AppWinStyle.Hide)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'Start Szene "Step 4"
        Dim PathToExe As String = "C:\PC_DIMMER\PC_DIMMER_CMD.exe "
        Dim Computer As String = "127.0.0.1 10160 "
        Dim Scene As String = "start_scene {CC9F2B14-3CC0-470B-B342-96145FBB2D11}"
        Call Shell(PathToExe & Computer & Chr(34) & Scene & Chr(34), AppWinStyle.Hide)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        'Start Szene Black
        Dim PathToExe As String = "C:\PC_DIMMER\PC_DIMMER_CMD.exe "
        Dim Computer As String = "127.0.0.1 10160 "
        Dim Scene As String = "start_scene {AF280019-1752-4506-98B0-987DEDF854E3}"
        Call Shell(PathToExe & Computer & Chr(34) & Scene & Chr(34), AppWinStyle.Hide)
    End Sub

    Private Sub btnFade_Click(sender As Object, e As EventArgs)
        Select Case SharedState.fademode
            Case "No"
                SharedState.fademode = "Yes"
                btnFade.BackColor = Color.Green
            Case "Yes"
                SharedState.fademode = "No"
                btnFade.BackColor = Color.Red
        End Select
    End Sub
    ''' <summary>
    ''' Flips fademode between "No" and "Yes". While the value is "Yes", Timer_fade_test crossfades
    ''' volume in each deck's last seconds.
    ''' </summary>
    Private Sub btnFade_Click_1(sender As Object, e As EventArgs) Handles btnFade.Click
        Select Case SharedState.fademode
            Case "No"
                SharedState.fademode = "Yes"
                btnFade.BackColor = Color.Green
            Case "Yes"
                SharedState.fademode = "No"
                btnFade.BackColor = Color.Red
        End Select
    End Sub
    ''' <summary>
    ''' While player 1 plays in "Muted" mode, each tick sets mute again and turns the button green,
    ''' so mute stays on even if the player unmutes itself.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            If SharedState.mutemode = "Muted" Then
                cmd_mute.BackColor = Color.Green
                AxWindowsMediaPlayer1.settings.mute = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' DJ-mode tick for the two fade decks. It updates each playing deck's duration, position and
    ''' remaining-time labels, crossfades near a song's end and queues the next playlist entry on
    ''' the other deck.
    ''' </summary>
    Private Sub Timer_fade_test_Tick(sender As Object, e As EventArgs) Handles Timer_fade_test.Tick
        Dim pt As Integer

        If AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Dim datedurfade11 As TimeSpan = TimeSpan.FromSeconds(AxWindowsMediaPlayerFade11.currentMedia.duration)
            lbl_duration_fade11.Text = datedurfade11.ToString("mm\:ss")
            Dim datefade11 As TimeSpan = TimeSpan.FromSeconds(AxWindowsMediaPlayerFade11.Ctlcontrols.currentPosition)
            lbl_cur_pos_fade11.Text = datefade11.ToString("mm\:ss")
            ' pt is the remaining time in whole seconds. Example: a duration of 215.4 and a
            ' position of 205.0 give 10.4, which rounds to 10 and starts the end phase. The
            ' "mm\:ss" format shows only minutes and seconds, so 3725 seconds displays as 02:05.
            pt = Math.Round((AxWindowsMediaPlayerFade11.currentMedia.duration - AxWindowsMediaPlayerFade11.Ctlcontrols.currentPosition))
            Dim datefade11tl As TimeSpan = TimeSpan.FromSeconds(pt)
            lbl_rest_fade11.Text = datefade11tl.ToString("mm\:ss")
            'Sound in der Auslaufphase leiser machen
            If pt <= 10 Then
                ' Each tick moves one volume step from deck 11 to deck 22 and mirrors both values
                ' into their sliders. Starting from 100 and 0, ten ticks give 90 and 10.
                If SharedState.fademode = "Yes" Then
                    AxWindowsMediaPlayerFade11.settings.volume = AxWindowsMediaPlayerFade11.settings.volume - 1
                    TrackBar_fade11.Value = AxWindowsMediaPlayerFade11.settings.volume
                    AxWindowsMediaPlayerFade22.settings.volume = AxWindowsMediaPlayerFade22.settings.volume + 1
                    TrackBar_fade22.Value = AxWindowsMediaPlayerFade22.settings.volume
                End If

                ' The next song is loaded only while deck 22 is idle (undefined, stopped or
                ' ready). Once it has a URL and leaves those states, later ticks in the end phase
                ' do not reload it.
                If AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsUndefined Or
               AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsStopped Or
               AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsReady Then
                    ' Example: SelectedIndex -1 with 5 items passes this test and advances to 0,
                    ' the first item. An empty list fails both branches, so nothing is loaded.
                    If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
                        If SharedState.shuffle = "An" Then
                            ' Random.Next(0, Count) returns 0 to Count-1, so the pick can be the
                            ' song that is currently playing. A new Random is created for each
                            ' pick.
                            Dim SelectRandomItemInteger = New Random().Next(0, ListBox1.Items.Count)
                            ListBox1.SelectedIndex = SelectRandomItemInteger
                        Else
                            ListBox1.SelectedIndex += 1
                        End If
                        AxWindowsMediaPlayerFade22.URL = ListBox1.SelectedItem
                        Dim songname As String = ListBox1.SelectedItem
                        With Me.lblLaufschrift_fade22_1
                            .Text = songname
                            ' A title wider than its panel gets a second copy placed 5 pixels to
                            ' its right, and the marquee timer is switched on to scroll both.
                            ' Shorter titles are reset to the left edge with the timer off.
                            If .Width > Me.panelLaufschrift_fade22.Width Then
                                Me.lblLaufschrift_fade22_2.Text = songname
                                Me.timerlaufschrift_fade22.Enabled = True
                                Me.lblLaufschrift_fade22_2.Left = .Left + .Width + 5
                            Else
                                .Left = 0
                                Me.lblLaufschrift_fade22_2.Text = ""
                                Me.timerlaufschrift_fade22.Enabled = False
                            End If
                        End With
                    ElseIf ListBox1.SelectedIndex = ListBox1.Items.Count - 1 AndAlso ListBox1.Items.Count > 0 Then
                        ' When the last entry has been reached, playback wraps to the first entry.
                        ' Shuffle is not consulted on this path.
                        ListBox1.SelectedIndex = 0
                        AxWindowsMediaPlayerFade22.URL = ListBox1.SelectedItem
                        Dim songname As String = ListBox1.SelectedItem
                        With Me.lblLaufschrift_fade22_1
                            .Text = songname
                            If .Width > Me.panelLaufschrift_fade22.Width Then
                                Me.lblLaufschrift_fade22_2.Text = songname
                                Me.timerlaufschrift_fade22.Enabled = True
                                Me.lblLaufschrift_fade22_2.Left = .Left + .Width + 5
                            Else
                                .Left = 0
                                Me.lblLaufschrift_fade22_2.Text = ""
                                Me.timerlaufschrift_fade22.Enabled = False
                            End If
                        End With
                    End If
                End If
            End If
        ElseIf AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsStopped And AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsStopped Then
            ' Deck 11 is reset to its idle display only when both decks are stopped, so it is not
            ' reset while deck 22 is still playing.
            SharedState.playpause_fade11 = "Play"
            cmd_play_fade11.Text = "Play"
            cmd_play_fade11.BackColor = Color.Green
            lbl_duration_fade11.Text = "00:00"
            lbl_cur_pos_fade11.Text = "00:00"
            lbl_rest_fade11.Text = "00:00"
        End If

        ' This mirrors the deck 11 block with the roles reversed: deck 22's end phase fades volume
        ' back toward deck 11 and loads the next entry there.
        If AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Dim datedurfade22 As TimeSpan = TimeSpan.FromSeconds(AxWindowsMediaPlayerFade22.currentMedia.duration)
            lbl_duration_fade22.Text = datedurfade22.ToString("mm\:ss")
            Dim datefade22 As TimeSpan = TimeSpan.FromSeconds(AxWindowsMediaPlayerFade22.Ctlcontrols.currentPosition)
            lbl_cur_pos_fade22.Text = datefade22.ToString("mm\:ss")
            pt = Math.Round((AxWindowsMediaPlayerFade22.currentMedia.duration - AxWindowsMediaPlayerFade22.Ctlcontrols.currentPosition))
            Dim datefade22tl As TimeSpan = TimeSpan.FromSeconds(pt)
            lbl_rest_fade22.Text = datefade22tl.ToString("mm\:ss")

            'Sound in der Auslaufphase leiser machen
            If pt <= 10 Then
                If SharedState.fademode = "Yes" Then
                    AxWindowsMediaPlayerFade22.settings.volume = AxWindowsMediaPlayerFade22.settings.volume - 1
                    TrackBar_fade22.Value = AxWindowsMediaPlayerFade22.settings.volume
                    AxWindowsMediaPlayerFade11.settings.volume = AxWindowsMediaPlayerFade11.settings.volume + 1
                    TrackBar_fade11.Value = AxWindowsMediaPlayerFade11.settings.volume
                End If

                ' Unlike the check for deck 22, the ready state does not count as idle for deck 11
                ' here. In that state no new song is loaded.
                If AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsUndefined Or
               AxWindowsMediaPlayerFade11.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
                        If SharedState.shuffle = "An" Then
                            Dim SelectRandomItemInteger = New Random().Next(0, ListBox1.Items.Count)
                            ListBox1.SelectedIndex = SelectRandomItemInteger
                        Else
                            ListBox1.SelectedIndex += 1
                        End If
                        AxWindowsMediaPlayerFade11.URL = ListBox1.SelectedItem
                        Dim songname As String = ListBox1.SelectedItem
                        With Me.lblLaufschrift_fade11_1
                            .Text = songname
                            If .Width > Me.panelLaufschrift_fade11.Width Then
                                Me.lblLaufschrift_fade11_2.Text = songname
                                Me.timerlaufschrift_fade11.Enabled = True
                                Me.lblLaufschrift_fade11_2.Left = .Left + .Width + 5
                            Else
                                .Left = 0
                                Me.lblLaufschrift_fade11_2.Text = ""
                                Me.timerlaufschrift_fade11.Enabled = False
                            End If
                        End With
                    ElseIf ListBox1.SelectedIndex = ListBox1.Items.Count - 1 AndAlso ListBox1.Items.Count > 0 Then
                        ListBox1.SelectedIndex = 0
                        AxWindowsMediaPlayerFade11.URL = ListBox1.SelectedItem
                        Dim songname As String = ListBox1.SelectedItem
                        With Me.lblLaufschrift_fade11_1
                            .Text = songname
                            If .Width > Me.panelLaufschrift_fade11.Width Then
                                Me.lblLaufschrift_fade11_2.Text = songname
                                Me.timerlaufschrift_fade11.Enabled = True
                                Me.lblLaufschrift_fade11_2.Left = .Left + .Width + 5
                            Else
                                .Left = 0
                                Me.lblLaufschrift_fade11_2.Text = ""
                                Me.timerlaufschrift_fade11.Enabled = False
                            End If
                        End With
                    End If
                End If
            End If
        ElseIf AxWindowsMediaPlayerFade22.playState = WMPLib.WMPPlayState.wmppsStopped Then
            ' Deck 22 returns to its idle display as soon as it is stopped, whatever deck 11 is
            ' doing.
            SharedState.playpause_fade22 = "Play"
            cmd_play_fade22.Text = "Play"
            cmd_play_fade22.BackColor = Color.Green
            lbl_duration_fade22.Text = "00:00"
            lbl_cur_pos_fade22.Text = "00:00"
            lbl_rest_fade22.Text = "00:00"
        End If
    End Sub

    ''' <summary>
    ''' Lays out the form by the text of the selected tab. "Normales Programm" and "Ablaufplan" stop
    ''' the fade timer and both marquee timers, and "DJ Modus" starts them. A tab with any other
    ''' text changes nothing.
    ''' </summary>
    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected
        If TabControl1.SelectedTab.Text = "Normales Programm" Then
            TabControl1.Size = New Size(588, 22)

            ListBox1.Location = New Point(352, 160)
            ListBox1.Size = New Size(590, 725)
            ListBox1.Visible = True
            Timer_fade_test.Enabled = False
            Timer_fade_test.Stop()
            timerlaufschrift_fade11.Enabled = False
            timerlaufschrift_fade11.Stop()
            timerlaufschrift_fade22.Enabled = False
            timerlaufschrift_fade22.Stop()
        End If

        ' The taller tab area pushes ListBox1 down by the same 259 pixels that it shrinks by (from
        ' 160 to 419 and from 725 to 466), so the bottom edge stays at 885.
        If TabControl1.SelectedTab.Text = "DJ Modus" Then
            TabControl1.Size = New Size(588, 281)

            ListBox1.Location = New Point(352, 419)
            ListBox1.Size = New Size(590, 466)
            ListBox1.Visible = True
            Timer_fade_test.Enabled = True
            Timer_fade_test.Start()
            timerlaufschrift_fade11.Enabled = True
            timerlaufschrift_fade11.Start()
            timerlaufschrift_fade22.Enabled = True
            timerlaufschrift_fade22.Start()
        End If

        ' The run-sheet tab takes a height of 262 + 262 + 226 = 750 and hides the playlist
        ' completely.
        If TabControl1.SelectedTab.Text = "Ablaufplan" Then
            TabControl1.Size = New Size(588, (262 + 262 + 226))

            ListBox1.Visible = False
            Timer_fade_test.Enabled = False
            Timer_fade_test.Stop()
            timerlaufschrift_fade11.Enabled = False
            timerlaufschrift_fade11.Stop()
            timerlaufschrift_fade22.Enabled = False
            timerlaufschrift_fade22.Stop()
        End If
    End Sub
End Class
