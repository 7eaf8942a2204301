' Handles the main window's menu commands and its light controls. Saving writes the current
' event's playlist, notes and text fields to a text file with one "Key:value" line per entry.
' Loading clears the same controls and then routes each line back to a control by its key, so the
' save and load methods must agree on every key and on its length. Copying duplicates an event's
' folder under a chosen target, and a toggle widens or narrows the window and recentres it. The
' dimmer handlers send empty POST requests to a host read from application settings, and every
' folder path is built from the year and event combo boxes.
Imports System.IO
Imports System.Net
Imports System.Text
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MyBase.Dispose sits in the Finally block, so the base form is disposed even if disposing the
    ''' designer components throws; components stays Nothing when the designer has added none.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The window-size toggle below switches this button's caption between "&lt;" and "&gt;".
    ''' </summary>
    Friend WithEvents btn_extend As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox10, TextBox8 and TextBox6 are saved and loaded under keys that match their names
    ''' exactly, followed by a colon.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Both the year and the event text must be filled, because together they form the folder path.
    ''' The event list file is rewritten and the folders are created before the dialog opens, so
    ''' both happen even when the user then cancels.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        If cmb_year.Text = "" Or cmb_party.Text = "" Then
            MessageBox.Show("Das Jahr oder die Veranstaltung scheint leer zu sein!", "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim sb As StringBuilder = New StringBuilder()
            ' Every entry of the event list goes into the list file, not just the selected one,
            ' each on its own line with a "Veranstaltungen:" prefix. The file is replaced on each
            ' save, so entries removed from the list also drop out of it.
            For Each t In cmb_party.Items
                sb.AppendLine("Veranstaltungen:" & t)
            Next
            File.WriteAllText("C:\KMP\Veranstaltungen.ver", sb.ToString())


            ' With year text Y and event P, the folders are root\Y\P and root\Y\Nummern.
            ' CreateDirectory also creates any missing parents, so root\Y appears on the first
            ' save for a year.
            Dim Ordner_Musikveranstaltung As String = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
            Dim Ordner_Nummern As String = "C:\KMP\" & cmb_year.Text & "\Nummern"
            If Not System.IO.Directory.Exists(Ordner_Musikveranstaltung) Then
                System.IO.Directory.CreateDirectory(Ordner_Musikveranstaltung)
            End If
            If Not System.IO.Directory.Exists(Ordner_Nummern) Then
                System.IO.Directory.CreateDirectory(Ordner_Nummern)
            End If

            ' The dialog opens in the event folder created just above and proposes the event name
            ' as the file name; the filter offers only .butte files.
            Dim sfd As New SaveFileDialog
            sfd.Title = "Veranstaltung speichern..."
            sfd.FileName = cmb_party.Text
            sfd.Filter = "butte files (*.butte)|*.butte"
            sfd.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim sb_playlist As StringBuilder = New StringBuilder()
                ' Playlist entries are written in list order, one tagged line each, and loading
                ' adds them back in the order read, so the sequence survives a round trip.
                For Each t In ListBox1.Items
                    sb_playlist.AppendLine("Playlist:" & t)
                Next
                Dim sb_notes = New StringBuilder()
                ' Each line of the notes box becomes its own tagged line, which lets multi-line
                ' notes be rebuilt on load.
                For Each notes In txt_notes_1.Lines
                    sb_notes.AppendLine("Notizen:" & notes)
                Next

                ' WriteAllText replaces any existing file and every step after it appends. Keeping
                ' this call first is what stops a re-save from piling new content onto the old.
                File.WriteAllText(sfd.FileName, sb_playlist.ToString())
                File.AppendAllText(sfd.FileName, sb_notes.ToString())

                ' The key text, including its colon, must match the load handler's StartsWith
                ' check character for character; otherwise the value is silently dropped on load.
                File.AppendAllText(sfd.FileName, "Zugabe1:" & txt_zugabe1.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe2:" & txt_zugabe2.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe3:" & txt_zugabe3.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe4:" & txt_zugabe4.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe5:" & txt_zugabe5.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe6:" & txt_zugabe6.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe7:" & txt_zugabe7.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe8:" & txt_zugabe8.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe9:" & txt_zugabe9.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe10:" & txt_zugabe10.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe11:" & txt_zugabe11.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "Zugabe12:" & txt_zugabe12.Text & vbCrLf)

                ' TextBox3 is written before TextBox2. The order has no effect on loading, because
                ' each line is matched by its key rather than by its position.
                File.AppendAllText(sfd.FileName, "TextBox3:" & TextBox3.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox2:" & TextBox2.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox4:" & TextBox4.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox5:" & TextBox5.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox6:" & TextBox6.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox7:" & TextBox7.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox8:" & TextBox8.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox9:" & TextBox9.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox10:" & TextBox10.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox11:" & TextBox11.Text & vbCrLf)

                File.AppendAllText(sfd.FileName, "TextBox32:" & TextBox32.Text & vbCrLf)
                File.AppendAllText(sfd.FileName, "TextBox33:" & TextBox33.Text & vbCrLf)

                File.AppendAllText(sfd.FileName, "TBTextToSpeech:" & TBTextToSpeech.Text & vbCrLf)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Resets the form only after the user answers Yes; on No nothing is changed.
    ''' </summary>
    Private Sub LeerenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeerenToolStripMenuItem.Click
        Dim result As DialogResult = MessageBox.Show("ALLE Songs, Nummern, Notizen und Einstellungen werden gelöscht...", "Wirklich löschen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            txt_notes_1.Clear()
            ListBox1.Items.Clear()
            txt_notes_bel.Clear()

            ' The encore fields go back to defaults in steps of 30, from 30 up to 360. The
            ' integers are converted to their decimal strings on assignment to Text.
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
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The dialog starts in the current year and event folder. The controls are cleared only after
    ''' OK, so cancelling leaves the form untouched. Clearing is needed because loading fills the
    ''' fields with AppendText, which would otherwise join the loaded values onto the old ones.
    ''' </summary>
    Private Sub LadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadenToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog
        ofd.Title = "Veranstaltung laden..."
        ofd.Filter = "butte files (*.butte)|*.butte"
        ofd.InitialDirectory = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
        ofd.FileName = cmb_party.Text
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_notes_1.Clear()
            txt_notes_bel.Clear()
            ListBox1.Items.Clear()

            txt_zugabe1.Clear()
            txt_zugabe2.Clear()
            txt_zugabe3.Clear()
            txt_zugabe4.Clear()
            txt_zugabe5.Clear()
            txt_zugabe6.Clear()
            txt_zugabe7.Clear()
            txt_zugabe8.Clear()
            txt_zugabe9.Clear()
            txt_zugabe10.Clear()
            txt_zugabe11.Clear()
            txt_zugabe12.Clear()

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

            TextBox32.Clear()
            TextBox33.Clear()

            TBTextToSpeech.Clear()

            Dim line As String
            ' The whole file is read at once. Blank lines and lines with an unknown key match no
            ' Case and are skipped.
            For Each line In File.ReadAllLines(ofd.FileName)
                ' Select Case True runs the first Case whose condition is true. The colon in each
                ' key keeps "Zugabe1:" from matching a "Zugabe10:" line, because the eighth
                ' character of that line is "0", not ":".
                Select Case True
                    Case line.StartsWith("Playlist:")
                        ' The count passed to Remove equals the key's length including the colon.
                        ' "Playlist:" has 9 characters, so "Playlist:Song.mp3" becomes "Song.mp3".
                        ' Renaming a key means changing its count too.
                        line = line.Remove(0, 9)
                        ListBox1.Items.Add(line)
                    Case line.StartsWith("Notizen:")
                        line = line.Remove(0, 8)
                        ' A CRLF is added after each notes line, so the box is rebuilt one line at
                        ' a time.
                        txt_notes_1.AppendText(line & vbCrLf)
                    Case line.StartsWith("Zugabe1:")
                        line = line.Remove(0, 8)
                        txt_zugabe1.AppendText(line)
                    Case line.StartsWith("Zugabe2:")
                        line = line.Remove(0, 8)
                        txt_zugabe2.AppendText(line)
                    Case line.StartsWith("Zugabe3:")
                        line = line.Remove(0, 8)
                        txt_zugabe3.AppendText(line)
                    Case line.StartsWith("Zugabe4:")
                        line = line.Remove(0, 8)
                        txt_zugabe4.AppendText(line)
                    Case line.StartsWith("Zugabe5:")
                        line = line.Remove(0, 8)
                        txt_zugabe5.AppendText(line)
                    Case line.StartsWith("Zugabe6:")
                        line = line.Remove(0, 8)
                        txt_zugabe6.AppendText(line)
                    Case line.StartsWith("Zugabe7:")
                        line = line.Remove(0, 8)
                        txt_zugabe7.AppendText(line)
                    Case line.StartsWith("Zugabe8:")
                        line = line.Remove(0, 8)
                        txt_zugabe8.AppendText(line)
                    Case line.StartsWith("Zugabe9:")
                        line = line.Remove(0, 8)
                        txt_zugabe9.AppendText(line)
                    Case line.StartsWith("Zugabe10:")
                        ' The two-digit encore keys such as "Zugabe10:" are 9 characters long, one
                        ' more than the single-digit ones.
                        line = line.Remove(0, 9)
                        txt_zugabe10.AppendText(line)
                    Case line.StartsWith("Zugabe11:")
                        line = line.Remove(0, 9)
                        txt_zugabe11.AppendText(line)
                    Case line.StartsWith("Zugabe12:")
                        line = line.Remove(0, 9)
                        txt_zugabe12.AppendText(line)
                    Case line.StartsWith("TextBox2:")
                        line = line.Remove(0, 9)
                        TextBox2.AppendText(line)
                    Case line.StartsWith("TextBox3:")
                        line = line.Remove(0, 9)
                        TextBox3.AppendText(line)
                    Case line.StartsWith("TextBox4:")
                        line = line.Remove(0, 9)
                        TextBox4.AppendText(line)
                    Case line.StartsWith("TextBox5:")
                        line = line.Remove(0, 9)
                        TextBox5.AppendText(line)
                    Case line.StartsWith("TextBox6:")
                        line = line.Remove(0, 9)
                        TextBox6.AppendText(line)
                    Case line.StartsWith("TextBox7:")
                        line = line.Remove(0, 9)
                        TextBox7.AppendText(line)
                    Case line.StartsWith("TextBox8:")
                        line = line.Remove(0, 9)
                        TextBox8.AppendText(line)
                    Case line.StartsWith("TextBox9:")
                        line = line.Remove(0, 9)
                        TextBox9.AppendText(line)
                    Case line.StartsWith("TextBox10:")
                        ' "TextBox10:" is 10 characters long, so 10 are removed here, while the
                        ' single-digit TextBox keys remove 9.
                        line = line.Remove(0, 10)
                        TextBox10.AppendText(line)
                    Case line.StartsWith("TextBox11:")
                        line = line.Remove(0, 10)
                        TextBox11.AppendText(line)

                    Case line.StartsWith("TextBox32:")
                        line = line.Remove(0, 10)
                        TextBox32.AppendText(line)
                    Case line.StartsWith("TextBox33:")
                        line = line.Remove(0, 10)
                        TextBox33.AppendText(line)
                    Case line.StartsWith("TBTextToSpeech:")
                        ' "TBTextToSpeech:" is 15 characters long.
                        line = line.Remove(0, 15)
                        TBTextToSpeech.AppendText(line)
                End Select

            Next
        End If

    End Sub

    ''' <summary>
    ''' Copies the folder of the current year and event, including its subfolders, to a location the
    ''' user picks.
    ''' </summary>
    Private Sub KopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripMenuItem.Click
        Dim fbd As New FolderBrowserDialog

        fbd.Description = "Wo soll die Veranstaltung (mit allen Unterordnern und Dateien) hinkopiert werden?"
        fbd.SelectedPath = "C:\"

        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim sourceFolder As String = "C:\KMP\" & cmb_year.Text & "\" & cmb_party.Text
            ' The target repeats the year\event structure under the chosen folder. For example,
            ' choosing D:\Backup gives D:\Backup\Y\P.
            Dim targetFolder = fbd.SelectedPath & "\" & cmb_year.Text & "\" & cmb_party.Text

            'Zielpfad korrigieren
            If targetFolder.Contains("\\") Then
                ' A selected drive root such as C:\ already ends in a backslash, so joining adds a
                ' second one. This collapses it, past the first character, so that the leading
                ' double backslash of a network path (\\server\share) stays.
                targetFolder = targetFolder.Substring(0, 1) & targetFolder.Substring(1).Replace("\\", "\")
            End If

            Try
                ' Because overwrite is False, CopyDirectory throws if a file already exists in the
                ' target. That case, a missing source folder and any other exception all end in
                ' the error message below.
                My.Computer.FileSystem.CopyDirectory(sourceFolder, targetFolder, False)
                MessageBox.Show("Veranstaltung erfolgreich kopiert!", " Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("Fehler beim Kopieren der Veranstaltung: " & ex.Message, " Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The extended field holds "Minimiert" or "Ausklappen", and each click switches it to the
    ''' other. Any other value matches no Case, and the click does nothing. Only the width changes,
    ''' between 1355 and 1630; the height stays 987.
    ''' </summary>
    Private Sub BETAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BETAToolStripMenuItem.Click
        Select Case extended
            Case "Minimiert"

                Dim x As Integer
                Dim y As Integer

                extended = "Ausklappen"
                btn_extend.Text = "<"
                Me.Size = New System.Drawing.Size(1630, 987)

                ' x and y centre the window on the primary screen. On a 1920 x 1080 screen:
                ' (1920 - 1630) \ 2 = 145 and (1080 - 987) \ 2 = 46. Integer division drops an odd
                ' pixel.
                x = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                y = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2
                Me.Location = New System.Drawing.Point(x, y)

            Case "Ausklappen"

                Dim x As Integer
                Dim y As Integer

                extended = "Minimiert"
                btn_extend.Text = ">"
                Me.Size = New System.Drawing.Size(1355, 987)

                ' The narrow window is centred the same way. On a 1920 x 1080 screen, (1920 -
                ' 1355) \ 2 = 282 and (1080 - 987) \ 2 = 46.
                x = (SystemInformation.PrimaryMonitorSize.Width - Me.Width) \ 2
                y = (SystemInformation.PrimaryMonitorSize.Height - Me.Height) \ 2
                Me.Location = New System.Drawing.Point(x, y)

        End Select


    End Sub

    Private Sub cmb_party_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_party.LostFocus
        Try
            ' When nothing is selected, SelectedIndex is -1 and Items.Item(-1) throws, so the
            ' catch adds the typed text as a new event, unless it is empty or already listed. The
            ' comparison itself never changes anything.
            If cmb_party.Items.Item(cmb_party.SelectedIndex) <> cmb_party.Text Then
            End If

        Catch ex As Exception
            If cmb_party.Text <> "" AndAlso Not cmb_party.Items.Contains(cmb_party.Text) Then cmb_party.Items.Add(cmb_party.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Scroll fires for each position change of the trackbar, so dragging sends one request per
    ''' step, and each request waits for its answer before the next one starts.
    ''' </summary>
    Private Sub TrackBar_Dimmer_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_Dimmer.Scroll
        Dim request As WebRequest = System.Net.WebRequest.Create("http://" & System.Configuration.ConfigurationManager.AppSettings("AdresseDimmer") & "/light/0?brightness=" & (TrackBar_Dimmer.Value))
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.Timeout = 30000
        Try
            ' Opening the request stream and closing it without writing sends the POST with an
            ' empty body; every parameter travels in the query string.
            request.GetRequestStream().Close()
            ' This call runs on the UI thread and blocks until the light answers or the 30000 ms
            ' timeout elapses.
            Dim response As WebResponse = request.GetResponse()
            ' The response body is read to the end but not used; the reader and the response are
            ' then closed.
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream, System.Text.Encoding.Default)
            Dim text As String = sr.ReadToEnd()
            sr.Close()
            response.Close()
            response = Nothing
        Catch ex As WebException
            ' An unreachable light or an error status is reported; the error's response is closed
            ' as well.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            MessageBox.Show("Das Licht antwortet nicht: " & ex.Message, "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmd_dimmer_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_dimmer_up.Click
        ' Works like the scroll handler but always sends fixed values: brightness 100 and
        ' transition 5000.
        Dim request As WebRequest = System.Net.WebRequest.Create("http://" & System.Configuration.ConfigurationManager.AppSettings("AdresseDimmer") & "/light/0?brightness=100&transition=5000")
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.Timeout = 30000
        Try
            request.GetRequestStream().Close()
            Dim response As WebResponse = request.GetResponse()
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream, System.Text.Encoding.Default)
            Dim text As String = sr.ReadToEnd()
            sr.Close()
            response.Close()
            response = Nothing
        Catch ex As WebException
            If ex.Response IsNot Nothing Then ex.Response.Close()
            MessageBox.Show("Das Licht antwortet nicht: " & ex.Message, "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmd_dimmer_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_dimmer_down.Click
        ' Works like the scroll handler but always sends fixed values: brightness 1 and transition
        ' 2000.
        Dim request As WebRequest = System.Net.WebRequest.Create("http://" & System.Configuration.ConfigurationManager.AppSettings("AdresseDimmer") & "/light/0?brightness=1&transition=2000")
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.Timeout = 30000
        Try
            request.GetRequestStream().Close()
            Dim response As WebResponse = request.GetResponse()
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream, System.Text.Encoding.Default)
            Dim text As String = sr.ReadToEnd()
            sr.Close()
            response.Close()
            response = Nothing
        Catch ex As WebException
            If ex.Response IsNot Nothing Then ex.Response.Close()
            MessageBox.Show("Das Licht antwortet nicht: " & ex.Message, "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A click on the trackbar resends its current value, built in the same way as in the Scroll
    ''' handler.
    ''' </summary>
    Private Sub TrackBar_Dimmer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_Dimmer.Click
        Dim request As WebRequest = System.Net.WebRequest.Create("http://" & System.Configuration.ConfigurationManager.AppSettings("AdresseDimmer") & "/light/0?brightness=" & (TrackBar_Dimmer.Value))
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.Timeout = 30000
        Try
            request.GetRequestStream().Close()
            Dim response As WebResponse = request.GetResponse()
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream, System.Text.Encoding.Default)
            Dim text As String = sr.ReadToEnd()
            sr.Close()
            response.Close()
            response = Nothing
        Catch ex As WebException
            If ex.Response IsNot Nothing Then ex.Response.Close()
            MessageBox.Show("Das Licht antwortet nicht: " & ex.Message, "Karneval Media Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a web page in the system's default handler via Process.Start.
    ''' </summary>
    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        Process.Start("https://www.product-site.example/#pricing-and-download")
    End Sub

    Private Sub ListeAnpassenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeAnpassenToolStripMenuItem.Click
        ' The form is hidden, not closed, so its controls and fields keep their values while the
        ' other form's default instance is shown.
        Me.Hide()
        Form3.Show()
    End Sub

    Private Sub cmb_party_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_party.SelectedIndexChanged
        ' The auswahl field receives the selected index, which is -1 when nothing is selected.
        auswahl = cmb_party.SelectedIndex
    End Sub
End Class
