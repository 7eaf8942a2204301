Partial Class frm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox999 As TextBox
    Friend WithEvents cmd_dimmer_down As Button
    Friend WithEvents cmd_dimmer_up As Button
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents WebsiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListeAnpassenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
