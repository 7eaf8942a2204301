Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Karneval Media Player | Version: " + SharedState.aktuellversion_global + " | Lizenz"
        lbl_version.Text = "Version: " + SharedState.aktuellversion_global
    End Sub

    Private Sub btn_zurueck_Click(sender As Object, e As EventArgs) Handles btn_zurueck.Click
        ' The form is only hidden, as Form3 is, so this instance stays alive.
        Me.Hide()
        My.Forms.frm_main.Show()
    End Sub
End Class
