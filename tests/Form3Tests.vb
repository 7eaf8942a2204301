''' <summary>
''' Drives the editor for the list of events, which opens from the main window's menu. Each test
''' goes through OpenList, which starts the main window, writes two entries to
''' C:\KMP\Veranstaltungen.ver and only then clicks the menu item, so the editor reads that file.
''' The tests then fill the text box, click the editor's buttons and check the list box, the
''' rewritten file and the dialog text. The editor shows the entries sorted, Sitzung before Umzug,
''' unlike the file order the main window keeps. The last test checks the licence view the same way,
''' and its title carries aktuellversion_global.
''' </summary>
Public Class Form3Tests
    Inherits UiTest

    Private Function OpenList() As Form3
        Dim main = Start()
        File.WriteAllText("C:\KMP\Veranstaltungen.ver", "Veranstaltungen:Umzug" & vbCrLf & "Veranstaltungen:Sitzung" & vbCrLf)
        main.ListeAnpassenToolStripMenuItem.PerformClick()
        Pump(100)
        ' The editor is read from the default instance My.MyProject.Forms.Form3, the same one that
        ' the menu click showed.
        Return My.MyProject.Forms.Form3
    End Function

    <Fact>
    Sub LoadsTheListFromTheFile()
        Dim list = OpenList()
        Assert.Equal({"Sitzung", "Umzug"}, list.lst_veranstaltungen.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub AddsAnEntryAndRefusesEmptyText()
        Dim list = OpenList()
        list.EditTextBox.Text = "Ball"
        list.AddButton.PerformClick()
        Assert.Contains("Ball", list.lst_veranstaltungen.Items.Cast(Of String)())

        list.EditTextBox.Text = "   "
        Dim message = Answer("OK")
        list.AddButton.PerformClick()
        Assert.Contains("Bitte etwas valides eingeben.", message)
        ' Text made only of spaces is refused, so the count stays at 3: the two loaded entries
        ' plus Ball.
        Assert.Equal(3, list.lst_veranstaltungen.Items.Count)
    End Sub

    <Fact>
    Sub RemovesTheSelectedEntryOrAsksForOne()
        Dim list = OpenList()
        list.lst_veranstaltungen.SelectedItem = "Umzug"
        list.Removebtn.PerformClick()
        Assert.Equal({"Sitzung"}, list.lst_veranstaltungen.Items.Cast(Of String)())

        list.lst_veranstaltungen.SelectedIndex = -1
        Dim message = Answer("OK")
        list.Removebtn.PerformClick()
        Assert.Contains("Bitte auswählen welche Veranstaltung gelöscht werden soll.", message)
        ' With nothing selected, Remove keeps the one remaining entry and asks for a selection
        ' instead.
        Assert.Equal(1, list.lst_veranstaltungen.Items.Count)
    End Sub

    <Fact>
    Sub SavesTheEditOfTheSelectedEntry()
        Dim list = OpenList()
        list.lst_veranstaltungen.SelectedItem = "Umzug"
        list.EditTextBox.Text = "Rosenmontag"
        list.Button1.PerformClick()
        ' Saving rewrites the file with the edited entry in place of the selected one. The lines
        ' are sorted before they are compared, so their order in the file is not checked.
        Assert.Equal({"Veranstaltungen:Rosenmontag", "Veranstaltungen:Sitzung"}, File.ReadAllLines("C:\KMP\Veranstaltungen.ver").OrderBy(Function(l) l))
    End Sub

    <Fact>
    Sub BackHidesTheListAndShowsTheMainWindow()
        Dim list = OpenList()
        ' Opening the editor hid the main window, and Back has to reverse that.
        Assert.False(My.MyProject.Forms.frm_main.Visible)
        list.btn_zurueck.PerformClick()
        Assert.False(list.Visible)
        Assert.True(My.MyProject.Forms.frm_main.Visible)
    End Sub

    <Fact>
    Sub TheLicenceViewShowsTheVersionAndGoesBack()
        Dim main = Start()
        main.LizenzAnzeigenToolStripMenuItem.PerformClick()
        Pump(100)
        Dim licence = My.MyProject.Forms.Form2
        Assert.Equal("Karneval Media Player | Version: " & aktuellversion_global & " | Lizenz", licence.Text)
        Assert.False(main.Visible)
        licence.btn_zurueck.PerformClick()
        Assert.False(licence.Visible)
        Assert.True(main.Visible)
    End Sub
End Class
