Partial Class frm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop4 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop5 As System.Windows.Forms.Button
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop6 As System.Windows.Forms.Button
    Friend WithEvents lbl_rest4 As System.Windows.Forms.Label
    Friend WithEvents lbl_curpos5 As System.Windows.Forms.Label
    Friend WithEvents lbl_p5_duration As System.Windows.Forms.Label
    Friend WithEvents cmd_stop_5 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_5 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog7 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents cmd_play_5 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents lbl_curpos4 As System.Windows.Forms.Label
    Friend WithEvents lbl_p4_duration As System.Windows.Forms.Label
    Friend WithEvents cmd_stop_4 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_4 As System.Windows.Forms.Button
    Friend WithEvents cmd_play_4 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop3 As System.Windows.Forms.Button
    Friend WithEvents lbl_rest3 As System.Windows.Forms.Label
    Friend WithEvents lbl_curpos3 As System.Windows.Forms.Label
    Friend WithEvents lbl_p3_duration As System.Windows.Forms.Label
    Friend WithEvents cmd_stop_3 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_3 As System.Windows.Forms.Button
    Friend WithEvents cmd_play_3 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop2 As System.Windows.Forms.Button
    Friend WithEvents lbl_rest2 As System.Windows.Forms.Label
    Friend WithEvents lbl_curpos2 As System.Windows.Forms.Label
    Friend WithEvents lbl_p2_duration As System.Windows.Forms.Label
    Friend WithEvents cmd_stop_2 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_2 As System.Windows.Forms.Button
    Friend WithEvents cmd_play_2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_mute As System.Windows.Forms.Button
    Friend WithEvents txt_zugabe4 As System.Windows.Forms.TextBox
    Friend WithEvents cmd_zugabe4 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_1 As System.Windows.Forms.Button

    Friend WithEvents txt_ok As System.Windows.Forms.TextBox
    Friend WithEvents txt_zugabe3 As System.Windows.Forms.TextBox
    Friend WithEvents cmd_zugabe3 As System.Windows.Forms.Button
    Friend WithEvents txt_zugabe2 As System.Windows.Forms.TextBox
    Friend WithEvents cmd_zugabe2 As System.Windows.Forms.Button
    Friend WithEvents txt_ghost As System.Windows.Forms.TextBox

End Class
