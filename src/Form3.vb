''' <summary>
''' Edits a list of entries kept in a fixed file, one per line, each line prefixed with
''' "Veranstaltungen:". Load reads the prefixed lines into the list box. Selecting an entry copies
''' it into the edit box, where it can be changed. The add and remove buttons change only the list
''' in memory, and nothing reaches the file until Button1 rewrites it from the list.
''' </summary>
Public Class Form3
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The selected entry's edit is applied first, so the file holds what the window shows.
        If lst_veranstaltungen.SelectedIndex <> -1 Then
            lst_veranstaltungen.Items(lst_veranstaltungen.SelectedIndex) = EditTextBox.Text
        End If

        Dim content As New System.Text.StringBuilder()
        For Each element As Object In lst_veranstaltungen.Items
            ' The prefix is written back on every entry so that Load will accept the line again.
            content.AppendLine("Veranstaltungen:" & element)
        Next
        ' The file is overwritten whole on each save.
        IO.File.WriteAllText("C:\KMP\Veranstaltungen.ver", content.ToString())
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Karneval Media Player | Version: " + SharedState.aktuellversion_global + " | Liste anpassen"

        Dim filePath As String = "C:\KMP\Veranstaltungen.ver"

        If System.IO.File.Exists(filePath) Then
            Dim line As String
            Dim lines As String() = System.IO.File.ReadAllLines(filePath)
            For Each line In lines
                ' Lines without the prefix never reach the list, so the next save drops them from
                ' the file.
                If line.StartsWith("Veranstaltungen:") Then
                    ' The prefix is 16 characters, so "Veranstaltungen:Sitzung" becomes "Sitzung".
                    line = line.Remove(0, 16)
                    Me.lst_veranstaltungen.Items.Add(line)
                End If
            Next

        End If
    End Sub

    Private Sub lst_veranstaltungen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst_veranstaltungen.SelectedIndexChanged
        If Me.lst_veranstaltungen.SelectedIndex <> -1 Then
            ' This index is the one Button1 overwrites with the edit box text on save.
            EditTextBox.Text = Me.lst_veranstaltungen.SelectedItem.ToString()
            EditTextBox.Focus()
        End If
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        If Not String.IsNullOrWhiteSpace(EditTextBox.Text) Then
            ' Duplicates are accepted, and padded text is stored as typed.
            lst_veranstaltungen.Items.Add(EditTextBox.Text)
            EditTextBox.Clear()
            EditTextBox.Focus()
        Else
            MessageBox.Show("Bitte etwas valides eingeben.")
        End If
    End Sub

    Private Sub Removebtn_Click(sender As Object, e As EventArgs) Handles Removebtn.Click
        If Me.lst_veranstaltungen.SelectedIndex <> -1 Then
            Me.lst_veranstaltungen.Items.RemoveAt(lst_veranstaltungen.SelectedIndex)
        Else
            MessageBox.Show("Bitte auswählen welche Veranstaltung gelöscht werden soll.")
        End If
    End Sub

    Private Sub btn_zurueck_Click(sender As Object, e As EventArgs) Handles btn_zurueck.Click
        Me.Hide()
        My.Forms.frm_main.Show()

    End Sub
End Class
