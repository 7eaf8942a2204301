<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.panelLaufschrift = New System.Windows.Forms.Panel()
        Me.lblLaufschrift1 = New System.Windows.Forms.Label()
        Me.lblLaufschrift2 = New System.Windows.Forms.Label()
        Me.GTrackBar_play1 = New gTrackBar.gTrackBar()
        Me.lbl_p1_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos = New System.Windows.Forms.Label()
        Me.lbl_rest = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.cmd_mute = New System.Windows.Forms.Button()
        Me.cmd_loop = New System.Windows.Forms.Button()
        Me.cmd_beamer_1 = New System.Windows.Forms.Button()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.cmd_open_1 = New System.Windows.Forms.Button()
        Me.cmd_open_m3u_neu = New System.Windows.Forms.Button()
        Me.cmd_play_1 = New System.Windows.Forms.Button()
        Me.cmd_stop_1 = New System.Windows.Forms.Button()
        Me.cmd_playlist_1 = New System.Windows.Forms.Button()
        Me.cmd_shuffle = New System.Windows.Forms.Button()
        Me.cmd_del_pl1_entry_1 = New System.Windows.Forms.Button()
        Me.cmd_del_pl1_all_1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.panelLaufschrift_fade11 = New System.Windows.Forms.Panel()
        Me.lblLaufschrift_fade11_1 = New System.Windows.Forms.Label()
        Me.lblLaufschrift_fade11_2 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl_duration_fade11 = New System.Windows.Forms.Label()
        Me.lbl_cur_pos_fade11 = New System.Windows.Forms.Label()
        Me.lbl_rest_fade11 = New System.Windows.Forms.Label()
        Me.cmd_play_fade11 = New System.Windows.Forms.Button()
        Me.cmd_stop_fade11 = New System.Windows.Forms.Button()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TrackBar_fade11 = New System.Windows.Forms.TrackBar()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.panelLaufschrift_fade22 = New System.Windows.Forms.Panel()
        Me.lblLaufschrift_fade22_1 = New System.Windows.Forms.Label()
        Me.lblLaufschrift_fade22_2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_duration_fade22 = New System.Windows.Forms.Label()
        Me.lbl_cur_pos_fade22 = New System.Windows.Forms.Label()
        Me.lbl_rest_fade22 = New System.Windows.Forms.Label()
        Me.cmd_play_fade22 = New System.Windows.Forms.Button()
        Me.cmd_stop_fade22 = New System.Windows.Forms.Button()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TrackBar_fade22 = New System.Windows.Forms.TrackBar()
        Me.btnFade = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.cmd_open_2 = New System.Windows.Forms.Button()
        Me.cmd_play_2 = New System.Windows.Forms.Button()
        Me.cmd_stop_2 = New System.Windows.Forms.Button()
        Me.cmd_loop2 = New System.Windows.Forms.Button()
        Me.lbl_p2_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos2 = New System.Windows.Forms.Label()
        Me.lbl_rest2 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.cmd_open_3 = New System.Windows.Forms.Button()
        Me.cmd_play_3 = New System.Windows.Forms.Button()
        Me.cmd_stop_3 = New System.Windows.Forms.Button()
        Me.cmd_loop3 = New System.Windows.Forms.Button()
        Me.lbl_p3_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos3 = New System.Windows.Forms.Label()
        Me.lbl_rest3 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.cmd_open_4 = New System.Windows.Forms.Button()
        Me.cmd_play_4 = New System.Windows.Forms.Button()
        Me.cmd_stop_4 = New System.Windows.Forms.Button()
        Me.cmd_loop4 = New System.Windows.Forms.Button()
        Me.lbl_p4_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos4 = New System.Windows.Forms.Label()
        Me.lbl_rest4 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.cmd_open_5 = New System.Windows.Forms.Button()
        Me.cmd_play_5 = New System.Windows.Forms.Button()
        Me.cmd_stop_5 = New System.Windows.Forms.Button()
        Me.cmd_loop5 = New System.Windows.Forms.Button()
        Me.lbl_p5_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos5 = New System.Windows.Forms.Label()
        Me.lbl_rest5 = New System.Windows.Forms.Label()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.cmd_open_6 = New System.Windows.Forms.Button()
        Me.cmd_play_6 = New System.Windows.Forms.Button()
        Me.cmd_stop_6 = New System.Windows.Forms.Button()
        Me.cmd_loop6 = New System.Windows.Forms.Button()
        Me.lbl_p6_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos6 = New System.Windows.Forms.Label()
        Me.lbl_rest6 = New System.Windows.Forms.Label()
        Me.TrackBar11 = New System.Windows.Forms.TrackBar()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.cmd_open_7 = New System.Windows.Forms.Button()
        Me.cmd_play_7 = New System.Windows.Forms.Button()
        Me.cmd_stop_7 = New System.Windows.Forms.Button()
        Me.cmd_loop7 = New System.Windows.Forms.Button()
        Me.lbl_p7_duration = New System.Windows.Forms.Label()
        Me.lbl_curpos7 = New System.Windows.Forms.Label()
        Me.lbl_rest7 = New System.Windows.Forms.Label()
        Me.TrackBar13 = New System.Windows.Forms.TrackBar()
        Me.txt_label_year = New System.Windows.Forms.TextBox()
        Me.cmb_year = New System.Windows.Forms.ComboBox()
        Me.txt_label_party = New System.Windows.Forms.TextBox()
        Me.cmb_party = New System.Windows.Forms.ComboBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe1 = New System.Windows.Forms.Button()
        Me.txt_zugabe1 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe2 = New System.Windows.Forms.Button()
        Me.txt_zugabe2 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe3 = New System.Windows.Forms.Button()
        Me.txt_zugabe3 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe4 = New System.Windows.Forms.Button()
        Me.txt_zugabe4 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe5 = New System.Windows.Forms.Button()
        Me.txt_zugabe5 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe6 = New System.Windows.Forms.Button()
        Me.txt_zugabe6 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe7 = New System.Windows.Forms.Button()
        Me.txt_zugabe7 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe8 = New System.Windows.Forms.Button()
        Me.txt_zugabe8 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe9 = New System.Windows.Forms.Button()
        Me.txt_zugabe9 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe10 = New System.Windows.Forms.Button()
        Me.txt_zugabe10 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe11 = New System.Windows.Forms.Button()
        Me.txt_zugabe11 = New System.Windows.Forms.TextBox()
        Me.cmd_zugabe12 = New System.Windows.Forms.Button()
        Me.txt_zugabe12 = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txt_notes_1 = New System.Windows.Forms.TextBox()
        Me.cmd_notes_del_1 = New System.Windows.Forms.Button()
        Me.lbl_lied_reinhoeren = New System.Windows.Forms.Label()
        Me.btn_open_test = New System.Windows.Forms.Button()
        Me.btn_play_test = New System.Windows.Forms.Button()
        Me.btn_stop_test = New System.Windows.Forms.Button()
        Me.lbl_reinhoeren = New System.Windows.Forms.Label()
        Me.TrackBar_reinhoeren = New System.Windows.Forms.TrackBar()
        Me.TrackBar2_rnh = New System.Windows.Forms.TrackBar()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.cmb_soundcards = New System.Windows.Forms.ComboBox()
        Me.picbox_nummern = New System.Windows.Forms.PictureBox()
        Me.TBTextToSpeech = New System.Windows.Forms.TextBox()
        Me.btn_pcspeak = New System.Windows.Forms.Button()
        Me.txt_thanks = New System.Windows.Forms.TextBox()
        Me.txt_spider = New System.Windows.Forms.TextBox()
        Me.txt_ghost = New System.Windows.Forms.TextBox()
        Me.txt_ok = New System.Windows.Forms.TextBox()
        Me.TextBox999 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TrackBar_Dimmer = New System.Windows.Forms.TrackBar()
        Me.cmd_dimmer_down = New System.Windows.Forms.Button()
        Me.cmd_dimmer_up = New System.Windows.Forms.Button()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.btn_rollo_hoch = New System.Windows.Forms.Button()
        Me.btn_rollo_runter = New System.Windows.Forms.Button()
        Me.txt_notes_bel = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnIP = New System.Windows.Forms.Button()
        Me.btn_extend = New System.Windows.Forms.Button()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_cover = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TrackBar_dj_modus = New System.Windows.Forms.TrackBar()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer3 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer4 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer5 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer6 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayer7 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayerFade11 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.AxWindowsMediaPlayerFade22 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeerenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LizenzAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeAnpassenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BETAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReinhörenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EintragLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PfadÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_fade_test = New System.Windows.Forms.Timer(Me.components)
        Me.timerLaufschrift = New System.Windows.Forms.Timer(Me.components)
        Me.timerlaufschrift_fade11 = New System.Windows.Forms.Timer(Me.components)
        Me.timerlaufschrift_fade22 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_reinhoeren = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_vinyl = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog6 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog7 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog8 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Process1 = New System.Diagnostics.Process()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.panelLaufschrift.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelLaufschrift_fade11.SuspendLayout()
        Me.panelLaufschrift_fade22.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.ProgrammToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'panelLaufschrift
        '
        Me.panelLaufschrift.Controls.Add(Me.lblLaufschrift2)
        Me.panelLaufschrift.Controls.Add(Me.lblLaufschrift1)
        Me.panelLaufschrift.Location = New System.Drawing.Point(352, 28)
        Me.panelLaufschrift.Name = "panelLaufschrift"
        Me.panelLaufschrift.Size = New System.Drawing.Size(588, 30)
        Me.panelLaufschrift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'lblLaufschrift1
        '
        Me.lblLaufschrift1.Location = New System.Drawing.Point(0, 3)
        Me.lblLaufschrift1.Name = "lblLaufschrift1"
        Me.lblLaufschrift1.AutoSize = True
        Me.lblLaufschrift1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'lblLaufschrift2
        '
        Me.lblLaufschrift2.Location = New System.Drawing.Point(0, 3)
        Me.lblLaufschrift2.Name = "lblLaufschrift2"
        Me.lblLaufschrift2.AutoSize = True
        Me.lblLaufschrift2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'GTrackBar_play1
        '
        Me.GTrackBar_play1.Location = New System.Drawing.Point(352, 62)
        Me.GTrackBar_play1.Name = "GTrackBar_play1"
        Me.GTrackBar_play1.Size = New System.Drawing.Size(588, 20)
        '
        'lbl_p1_duration
        '
        Me.lbl_p1_duration.Location = New System.Drawing.Point(352, 88)
        Me.lbl_p1_duration.Name = "lbl_p1_duration"
        Me.lbl_p1_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p1_duration.Text = "00:00"
        '
        'lbl_curpos
        '
        Me.lbl_curpos.Location = New System.Drawing.Point(404, 88)
        Me.lbl_curpos.Name = "lbl_curpos"
        Me.lbl_curpos.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos.Text = "00:00"
        '
        'lbl_rest
        '
        Me.lbl_rest.Location = New System.Drawing.Point(456, 88)
        Me.lbl_rest.Name = "lbl_rest"
        Me.lbl_rest.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest.Text = "00:00"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(508, 84)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(140, 26)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 100
        '
        'cmd_mute
        '
        Me.cmd_mute.Location = New System.Drawing.Point(650, 84)
        Me.cmd_mute.Name = "cmd_mute"
        Me.cmd_mute.Size = New System.Drawing.Size(62, 26)
        Me.cmd_mute.Text = "Mute"
        Me.cmd_mute.BackColor = System.Drawing.Color.Red
        '
        'cmd_loop
        '
        Me.cmd_loop.Location = New System.Drawing.Point(714, 84)
        Me.cmd_loop.Name = "cmd_loop"
        Me.cmd_loop.Size = New System.Drawing.Size(62, 26)
        Me.cmd_loop.Text = "Loop"
        Me.cmd_loop.BackColor = System.Drawing.Color.Red
        '
        'cmd_beamer_1
        '
        Me.cmd_beamer_1.Location = New System.Drawing.Point(778, 84)
        Me.cmd_beamer_1.Name = "cmd_beamer_1"
        Me.cmd_beamer_1.Size = New System.Drawing.Size(70, 26)
        Me.cmd_beamer_1.Text = "Beamer"
        Me.cmd_beamer_1.BackColor = System.Drawing.Color.Red
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(850, 86)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(90, 22)
        '
        'cmd_open_1
        '
        Me.cmd_open_1.Location = New System.Drawing.Point(352, 112)
        Me.cmd_open_1.Name = "cmd_open_1"
        Me.cmd_open_1.Size = New System.Drawing.Size(62, 24)
        Me.cmd_open_1.Text = "Öffnen"
        '
        'cmd_open_m3u_neu
        '
        Me.cmd_open_m3u_neu.Location = New System.Drawing.Point(416, 112)
        Me.cmd_open_m3u_neu.Name = "cmd_open_m3u_neu"
        Me.cmd_open_m3u_neu.Size = New System.Drawing.Size(50, 24)
        Me.cmd_open_m3u_neu.Text = "M3U"
        '
        'cmd_play_1
        '
        Me.cmd_play_1.Location = New System.Drawing.Point(468, 112)
        Me.cmd_play_1.Name = "cmd_play_1"
        Me.cmd_play_1.Size = New System.Drawing.Size(70, 24)
        Me.cmd_play_1.Text = "Play"
        Me.cmd_play_1.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_1
        '
        Me.cmd_stop_1.Location = New System.Drawing.Point(540, 112)
        Me.cmd_stop_1.Name = "cmd_stop_1"
        Me.cmd_stop_1.Size = New System.Drawing.Size(60, 24)
        Me.cmd_stop_1.Text = "Stop"
        '
        'cmd_playlist_1
        '
        Me.cmd_playlist_1.Location = New System.Drawing.Point(602, 112)
        Me.cmd_playlist_1.Name = "cmd_playlist_1"
        Me.cmd_playlist_1.Size = New System.Drawing.Size(70, 24)
        Me.cmd_playlist_1.Text = "Playlist"
        Me.cmd_playlist_1.BackColor = System.Drawing.Color.Red
        '
        'cmd_shuffle
        '
        Me.cmd_shuffle.Location = New System.Drawing.Point(674, 112)
        Me.cmd_shuffle.Name = "cmd_shuffle"
        Me.cmd_shuffle.Size = New System.Drawing.Size(70, 24)
        Me.cmd_shuffle.Text = "Shuffle"
        Me.cmd_shuffle.BackColor = System.Drawing.Color.Gray
        Me.cmd_shuffle.Enabled = False
        '
        'cmd_del_pl1_entry_1
        '
        Me.cmd_del_pl1_entry_1.Location = New System.Drawing.Point(746, 112)
        Me.cmd_del_pl1_entry_1.Name = "cmd_del_pl1_entry_1"
        Me.cmd_del_pl1_entry_1.Size = New System.Drawing.Size(84, 24)
        Me.cmd_del_pl1_entry_1.Text = "Löschen"
        '
        'cmd_del_pl1_all_1
        '
        Me.cmd_del_pl1_all_1.Location = New System.Drawing.Point(832, 112)
        Me.cmd_del_pl1_all_1.Name = "cmd_del_pl1_all_1"
        Me.cmd_del_pl1_all_1.Size = New System.Drawing.Size(108, 24)
        Me.cmd_del_pl1_all_1.Text = "Alle löschen"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(352, 138)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(588, 22)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Normales Programm"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnFade)
        Me.TabPage2.Controls.Add(Me.TrackBar_fade22)
        Me.TabPage2.Controls.Add(Me.TextBox37)
        Me.TabPage2.Controls.Add(Me.cmd_stop_fade22)
        Me.TabPage2.Controls.Add(Me.cmd_play_fade22)
        Me.TabPage2.Controls.Add(Me.lbl_rest_fade22)
        Me.TabPage2.Controls.Add(Me.lbl_cur_pos_fade22)
        Me.TabPage2.Controls.Add(Me.lbl_duration_fade22)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.panelLaufschrift_fade22)
        Me.TabPage2.Controls.Add(Me.TextBox35)
        Me.TabPage2.Controls.Add(Me.TrackBar_fade11)
        Me.TabPage2.Controls.Add(Me.TextBox36)
        Me.TabPage2.Controls.Add(Me.cmd_stop_fade11)
        Me.TabPage2.Controls.Add(Me.cmd_play_fade11)
        Me.TabPage2.Controls.Add(Me.lbl_rest_fade11)
        Me.TabPage2.Controls.Add(Me.lbl_cur_pos_fade11)
        Me.TabPage2.Controls.Add(Me.lbl_duration_fade11)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.panelLaufschrift_fade11)
        Me.TabPage2.Controls.Add(Me.TextBox34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "DJ Modus"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox54)
        Me.TabPage5.Controls.Add(Me.TextBox53)
        Me.TabPage5.Controls.Add(Me.TextBox52)
        Me.TabPage5.Controls.Add(Me.TextBox51)
        Me.TabPage5.Controls.Add(Me.TextBox50)
        Me.TabPage5.Controls.Add(Me.TextBox49)
        Me.TabPage5.Controls.Add(Me.TextBox48)
        Me.TabPage5.Controls.Add(Me.TextBox47)
        Me.TabPage5.Controls.Add(Me.TextBox46)
        Me.TabPage5.Controls.Add(Me.TextBox45)
        Me.TabPage5.Controls.Add(Me.TextBox44)
        Me.TabPage5.Controls.Add(Me.TextBox43)
        Me.TabPage5.Controls.Add(Me.TextBox42)
        Me.TabPage5.Controls.Add(Me.TextBox41)
        Me.TabPage5.Controls.Add(Me.TextBox1)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Ablaufplan"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(352, 160)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(590, 725)
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.IntegralHeight = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReinhörenToolStripMenuItem, Me.EintragLöschenToolStripMenuItem, Me.PfadÖffnenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(3, 3)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(60, 20)
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Text = "DJ 1"
        '
        'panelLaufschrift_fade11
        '
        Me.panelLaufschrift_fade11.Controls.Add(Me.lblLaufschrift_fade11_2)
        Me.panelLaufschrift_fade11.Controls.Add(Me.lblLaufschrift_fade11_1)
        Me.panelLaufschrift_fade11.Location = New System.Drawing.Point(66, 3)
        Me.panelLaufschrift_fade11.Name = "panelLaufschrift_fade11"
        Me.panelLaufschrift_fade11.Size = New System.Drawing.Size(220, 24)
        Me.panelLaufschrift_fade11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'lblLaufschrift_fade11_1
        '
        Me.lblLaufschrift_fade11_1.Location = New System.Drawing.Point(0, 3)
        Me.lblLaufschrift_fade11_1.Name = "lblLaufschrift_fade11_1"
        Me.lblLaufschrift_fade11_1.AutoSize = True
        '
        'lblLaufschrift_fade11_2
        '
        Me.lblLaufschrift_fade11_2.Location = New System.Drawing.Point(0, 3)
        Me.lblLaufschrift_fade11_2.Name = "lblLaufschrift_fade11_2"
        Me.lblLaufschrift_fade11_2.AutoSize = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(3, 30)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbl_duration_fade11
        '
        Me.lbl_duration_fade11.Location = New System.Drawing.Point(66, 32)
        Me.lbl_duration_fade11.Name = "lbl_duration_fade11"
        Me.lbl_duration_fade11.Size = New System.Drawing.Size(50, 18)
        Me.lbl_duration_fade11.Text = "00:00"
        '
        'lbl_cur_pos_fade11
        '
        Me.lbl_cur_pos_fade11.Location = New System.Drawing.Point(120, 32)
        Me.lbl_cur_pos_fade11.Name = "lbl_cur_pos_fade11"
        Me.lbl_cur_pos_fade11.Size = New System.Drawing.Size(50, 18)
        Me.lbl_cur_pos_fade11.Text = "00:00"
        '
        'lbl_rest_fade11
        '
        Me.lbl_rest_fade11.Location = New System.Drawing.Point(174, 32)
        Me.lbl_rest_fade11.Name = "lbl_rest_fade11"
        Me.lbl_rest_fade11.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest_fade11.Text = "00:00"
        '
        'cmd_play_fade11
        '
        Me.cmd_play_fade11.Location = New System.Drawing.Point(66, 56)
        Me.cmd_play_fade11.Name = "cmd_play_fade11"
        Me.cmd_play_fade11.Size = New System.Drawing.Size(108, 30)
        Me.cmd_play_fade11.Text = "Play"
        Me.cmd_play_fade11.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_fade11
        '
        Me.cmd_stop_fade11.Location = New System.Drawing.Point(178, 56)
        Me.cmd_stop_fade11.Name = "cmd_stop_fade11"
        Me.cmd_stop_fade11.Size = New System.Drawing.Size(108, 30)
        Me.cmd_stop_fade11.Text = "Stop"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(3, 100)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(80, 20)
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Text = "Lautstärke"
        '
        'TrackBar_fade11
        '
        Me.TrackBar_fade11.Location = New System.Drawing.Point(86, 96)
        Me.TrackBar_fade11.Name = "TrackBar_fade11"
        Me.TrackBar_fade11.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar_fade11.Maximum = 100
        Me.TrackBar_fade11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar_fade11.Value = 100
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(292, 3)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(60, 20)
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Text = "DJ 2"
        '
        'panelLaufschrift_fade22
        '
        Me.panelLaufschrift_fade22.Controls.Add(Me.lblLaufschrift_fade22_2)
        Me.panelLaufschrift_fade22.Controls.Add(Me.lblLaufschrift_fade22_1)
        Me.panelLaufschrift_fade22.Location = New System.Drawing.Point(355, 3)
        Me.panelLaufschrift_fade22.Name = "panelLaufschrift_fade22"
        Me.panelLaufschrift_fade22.Size = New System.Drawing.Size(220, 24)
        Me.panelLaufschrift_fade22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'lblLaufschrift_fade22_1
        '
        Me.lblLaufschrift_fade22_1.Location = New System.Drawing.Point(0, 3)
        Me.lblLaufschrift_fade22_1.Name = "lblLaufschrift_fade22_1"
        Me.lblLaufschrift_fade22_1.AutoSize = True
        '
        'lblLaufschrift_fade22_2
        '
        Me.lblLaufschrift_fade22_2.Location = New System.Drawing.Point(0, 3)
        Me.lblLaufschrift_fade22_2.Name = "lblLaufschrift_fade22_2"
        Me.lblLaufschrift_fade22_2.AutoSize = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(292, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbl_duration_fade22
        '
        Me.lbl_duration_fade22.Location = New System.Drawing.Point(355, 32)
        Me.lbl_duration_fade22.Name = "lbl_duration_fade22"
        Me.lbl_duration_fade22.Size = New System.Drawing.Size(50, 18)
        Me.lbl_duration_fade22.Text = "00:00"
        '
        'lbl_cur_pos_fade22
        '
        Me.lbl_cur_pos_fade22.Location = New System.Drawing.Point(409, 32)
        Me.lbl_cur_pos_fade22.Name = "lbl_cur_pos_fade22"
        Me.lbl_cur_pos_fade22.Size = New System.Drawing.Size(50, 18)
        Me.lbl_cur_pos_fade22.Text = "00:00"
        '
        'lbl_rest_fade22
        '
        Me.lbl_rest_fade22.Location = New System.Drawing.Point(463, 32)
        Me.lbl_rest_fade22.Name = "lbl_rest_fade22"
        Me.lbl_rest_fade22.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest_fade22.Text = "00:00"
        '
        'cmd_play_fade22
        '
        Me.cmd_play_fade22.Location = New System.Drawing.Point(355, 56)
        Me.cmd_play_fade22.Name = "cmd_play_fade22"
        Me.cmd_play_fade22.Size = New System.Drawing.Size(108, 30)
        Me.cmd_play_fade22.Text = "Play"
        Me.cmd_play_fade22.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_fade22
        '
        Me.cmd_stop_fade22.Location = New System.Drawing.Point(467, 56)
        Me.cmd_stop_fade22.Name = "cmd_stop_fade22"
        Me.cmd_stop_fade22.Size = New System.Drawing.Size(108, 30)
        Me.cmd_stop_fade22.Text = "Stop"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(292, 100)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(80, 20)
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Text = "Lautstärke"
        '
        'TrackBar_fade22
        '
        Me.TrackBar_fade22.Location = New System.Drawing.Point(375, 96)
        Me.TrackBar_fade22.Name = "TrackBar_fade22"
        Me.TrackBar_fade22.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar_fade22.Maximum = 100
        Me.TrackBar_fade22.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar_fade22.Value = 100
        '
        'btnFade
        '
        Me.btnFade.Location = New System.Drawing.Point(3, 150)
        Me.btnFade.Name = "btnFade"
        Me.btnFade.Size = New System.Drawing.Size(108, 30)
        Me.btnFade.Text = "Fade"
        Me.btnFade.BackColor = System.Drawing.Color.Red
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(570, 20)
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Text = "Ablaufplan"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(3, 30)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(3, 60)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(3, 90)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(3, 120)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(3, 150)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(3, 180)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(3, 210)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(3, 240)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(3, 270)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(3, 300)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(3, 330)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(3, 360)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(3, 390)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(3, 420)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(570, 24)
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(5, 30)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(60, 20)
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Text = "Titel 2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(68, 28)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(277, 22)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(5, 54)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(340, 22)
        '
        'cmd_open_2
        '
        Me.cmd_open_2.Location = New System.Drawing.Point(5, 80)
        Me.cmd_open_2.Name = "cmd_open_2"
        Me.cmd_open_2.Size = New System.Drawing.Size(82, 28)
        Me.cmd_open_2.Text = "Öffnen"
        '
        'cmd_play_2
        '
        Me.cmd_play_2.Location = New System.Drawing.Point(89, 80)
        Me.cmd_play_2.Name = "cmd_play_2"
        Me.cmd_play_2.Size = New System.Drawing.Size(82, 28)
        Me.cmd_play_2.Text = "Play"
        Me.cmd_play_2.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_2
        '
        Me.cmd_stop_2.Location = New System.Drawing.Point(173, 80)
        Me.cmd_stop_2.Name = "cmd_stop_2"
        Me.cmd_stop_2.Size = New System.Drawing.Size(82, 28)
        Me.cmd_stop_2.Text = "Stop"
        '
        'cmd_loop2
        '
        Me.cmd_loop2.Location = New System.Drawing.Point(257, 80)
        Me.cmd_loop2.Name = "cmd_loop2"
        Me.cmd_loop2.Size = New System.Drawing.Size(88, 28)
        Me.cmd_loop2.Text = "Loop"
        Me.cmd_loop2.BackColor = System.Drawing.Color.Red
        '
        'lbl_p2_duration
        '
        Me.lbl_p2_duration.Location = New System.Drawing.Point(5, 116)
        Me.lbl_p2_duration.Name = "lbl_p2_duration"
        Me.lbl_p2_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p2_duration.Text = "00:00"
        '
        'lbl_curpos2
        '
        Me.lbl_curpos2.Location = New System.Drawing.Point(57, 116)
        Me.lbl_curpos2.Name = "lbl_curpos2"
        Me.lbl_curpos2.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos2.Text = "00:00"
        '
        'lbl_rest2
        '
        Me.lbl_rest2.Location = New System.Drawing.Point(109, 116)
        Me.lbl_rest2.Name = "lbl_rest2"
        Me.lbl_rest2.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest2.Text = "00:00"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(163, 112)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(182, 30)
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar3.Value = 100
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(5, 168)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(60, 20)
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Text = "Titel 3"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(68, 166)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(277, 22)
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(5, 192)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(340, 22)
        '
        'cmd_open_3
        '
        Me.cmd_open_3.Location = New System.Drawing.Point(5, 218)
        Me.cmd_open_3.Name = "cmd_open_3"
        Me.cmd_open_3.Size = New System.Drawing.Size(82, 28)
        Me.cmd_open_3.Text = "Öffnen"
        '
        'cmd_play_3
        '
        Me.cmd_play_3.Location = New System.Drawing.Point(89, 218)
        Me.cmd_play_3.Name = "cmd_play_3"
        Me.cmd_play_3.Size = New System.Drawing.Size(82, 28)
        Me.cmd_play_3.Text = "Play"
        Me.cmd_play_3.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_3
        '
        Me.cmd_stop_3.Location = New System.Drawing.Point(173, 218)
        Me.cmd_stop_3.Name = "cmd_stop_3"
        Me.cmd_stop_3.Size = New System.Drawing.Size(82, 28)
        Me.cmd_stop_3.Text = "Stop"
        '
        'cmd_loop3
        '
        Me.cmd_loop3.Location = New System.Drawing.Point(257, 218)
        Me.cmd_loop3.Name = "cmd_loop3"
        Me.cmd_loop3.Size = New System.Drawing.Size(88, 28)
        Me.cmd_loop3.Text = "Loop"
        Me.cmd_loop3.BackColor = System.Drawing.Color.Red
        '
        'lbl_p3_duration
        '
        Me.lbl_p3_duration.Location = New System.Drawing.Point(5, 254)
        Me.lbl_p3_duration.Name = "lbl_p3_duration"
        Me.lbl_p3_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p3_duration.Text = "00:00"
        '
        'lbl_curpos3
        '
        Me.lbl_curpos3.Location = New System.Drawing.Point(57, 254)
        Me.lbl_curpos3.Name = "lbl_curpos3"
        Me.lbl_curpos3.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos3.Text = "00:00"
        '
        'lbl_rest3
        '
        Me.lbl_rest3.Location = New System.Drawing.Point(109, 254)
        Me.lbl_rest3.Name = "lbl_rest3"
        Me.lbl_rest3.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest3.Text = "00:00"
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(163, 250)
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(182, 30)
        Me.TrackBar5.Maximum = 100
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar5.Value = 100
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(5, 306)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(60, 20)
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Text = "Titel 4"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(68, 304)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(277, 22)
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(5, 330)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(340, 22)
        '
        'cmd_open_4
        '
        Me.cmd_open_4.Location = New System.Drawing.Point(5, 356)
        Me.cmd_open_4.Name = "cmd_open_4"
        Me.cmd_open_4.Size = New System.Drawing.Size(82, 28)
        Me.cmd_open_4.Text = "Öffnen"
        '
        'cmd_play_4
        '
        Me.cmd_play_4.Location = New System.Drawing.Point(89, 356)
        Me.cmd_play_4.Name = "cmd_play_4"
        Me.cmd_play_4.Size = New System.Drawing.Size(82, 28)
        Me.cmd_play_4.Text = "Play"
        Me.cmd_play_4.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_4
        '
        Me.cmd_stop_4.Location = New System.Drawing.Point(173, 356)
        Me.cmd_stop_4.Name = "cmd_stop_4"
        Me.cmd_stop_4.Size = New System.Drawing.Size(82, 28)
        Me.cmd_stop_4.Text = "Stop"
        '
        'cmd_loop4
        '
        Me.cmd_loop4.Location = New System.Drawing.Point(257, 356)
        Me.cmd_loop4.Name = "cmd_loop4"
        Me.cmd_loop4.Size = New System.Drawing.Size(88, 28)
        Me.cmd_loop4.Text = "Loop"
        Me.cmd_loop4.BackColor = System.Drawing.Color.Red
        '
        'lbl_p4_duration
        '
        Me.lbl_p4_duration.Location = New System.Drawing.Point(5, 392)
        Me.lbl_p4_duration.Name = "lbl_p4_duration"
        Me.lbl_p4_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p4_duration.Text = "00:00"
        '
        'lbl_curpos4
        '
        Me.lbl_curpos4.Location = New System.Drawing.Point(57, 392)
        Me.lbl_curpos4.Name = "lbl_curpos4"
        Me.lbl_curpos4.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos4.Text = "00:00"
        '
        'lbl_rest4
        '
        Me.lbl_rest4.Location = New System.Drawing.Point(109, 392)
        Me.lbl_rest4.Name = "lbl_rest4"
        Me.lbl_rest4.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest4.Text = "00:00"
        '
        'TrackBar7
        '
        Me.TrackBar7.Location = New System.Drawing.Point(163, 388)
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(182, 30)
        Me.TrackBar7.Maximum = 100
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar7.Value = 100
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(5, 444)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(60, 20)
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Text = "Titel 5"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(68, 442)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(277, 22)
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(5, 468)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(340, 22)
        '
        'cmd_open_5
        '
        Me.cmd_open_5.Location = New System.Drawing.Point(5, 494)
        Me.cmd_open_5.Name = "cmd_open_5"
        Me.cmd_open_5.Size = New System.Drawing.Size(82, 28)
        Me.cmd_open_5.Text = "Öffnen"
        '
        'cmd_play_5
        '
        Me.cmd_play_5.Location = New System.Drawing.Point(89, 494)
        Me.cmd_play_5.Name = "cmd_play_5"
        Me.cmd_play_5.Size = New System.Drawing.Size(82, 28)
        Me.cmd_play_5.Text = "Play"
        Me.cmd_play_5.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_5
        '
        Me.cmd_stop_5.Location = New System.Drawing.Point(173, 494)
        Me.cmd_stop_5.Name = "cmd_stop_5"
        Me.cmd_stop_5.Size = New System.Drawing.Size(82, 28)
        Me.cmd_stop_5.Text = "Stop"
        '
        'cmd_loop5
        '
        Me.cmd_loop5.Location = New System.Drawing.Point(257, 494)
        Me.cmd_loop5.Name = "cmd_loop5"
        Me.cmd_loop5.Size = New System.Drawing.Size(88, 28)
        Me.cmd_loop5.Text = "Loop"
        Me.cmd_loop5.BackColor = System.Drawing.Color.Red
        '
        'lbl_p5_duration
        '
        Me.lbl_p5_duration.Location = New System.Drawing.Point(5, 530)
        Me.lbl_p5_duration.Name = "lbl_p5_duration"
        Me.lbl_p5_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p5_duration.Text = "00:00"
        '
        'lbl_curpos5
        '
        Me.lbl_curpos5.Location = New System.Drawing.Point(57, 530)
        Me.lbl_curpos5.Name = "lbl_curpos5"
        Me.lbl_curpos5.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos5.Text = "00:00"
        '
        'lbl_rest5
        '
        Me.lbl_rest5.Location = New System.Drawing.Point(109, 530)
        Me.lbl_rest5.Name = "lbl_rest5"
        Me.lbl_rest5.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest5.Text = "00:00"
        '
        'TrackBar9
        '
        Me.TrackBar9.Location = New System.Drawing.Point(163, 526)
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(182, 30)
        Me.TrackBar9.Maximum = 100
        Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar9.Value = 100
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(5, 582)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(60, 20)
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Text = "Titel 6"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(68, 580)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(277, 22)
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(5, 606)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(340, 22)
        '
        'cmd_open_6
        '
        Me.cmd_open_6.Location = New System.Drawing.Point(5, 632)
        Me.cmd_open_6.Name = "cmd_open_6"
        Me.cmd_open_6.Size = New System.Drawing.Size(82, 28)
        Me.cmd_open_6.Text = "Öffnen"
        '
        'cmd_play_6
        '
        Me.cmd_play_6.Location = New System.Drawing.Point(89, 632)
        Me.cmd_play_6.Name = "cmd_play_6"
        Me.cmd_play_6.Size = New System.Drawing.Size(82, 28)
        Me.cmd_play_6.Text = "Play"
        Me.cmd_play_6.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_6
        '
        Me.cmd_stop_6.Location = New System.Drawing.Point(173, 632)
        Me.cmd_stop_6.Name = "cmd_stop_6"
        Me.cmd_stop_6.Size = New System.Drawing.Size(82, 28)
        Me.cmd_stop_6.Text = "Stop"
        '
        'cmd_loop6
        '
        Me.cmd_loop6.Location = New System.Drawing.Point(257, 632)
        Me.cmd_loop6.Name = "cmd_loop6"
        Me.cmd_loop6.Size = New System.Drawing.Size(88, 28)
        Me.cmd_loop6.Text = "Loop"
        Me.cmd_loop6.BackColor = System.Drawing.Color.Red
        '
        'lbl_p6_duration
        '
        Me.lbl_p6_duration.Location = New System.Drawing.Point(5, 668)
        Me.lbl_p6_duration.Name = "lbl_p6_duration"
        Me.lbl_p6_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p6_duration.Text = "00:00"
        '
        'lbl_curpos6
        '
        Me.lbl_curpos6.Location = New System.Drawing.Point(57, 668)
        Me.lbl_curpos6.Name = "lbl_curpos6"
        Me.lbl_curpos6.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos6.Text = "00:00"
        '
        'lbl_rest6
        '
        Me.lbl_rest6.Location = New System.Drawing.Point(109, 668)
        Me.lbl_rest6.Name = "lbl_rest6"
        Me.lbl_rest6.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest6.Text = "00:00"
        '
        'TrackBar11
        '
        Me.TrackBar11.Location = New System.Drawing.Point(163, 664)
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.Size = New System.Drawing.Size(182, 30)
        Me.TrackBar11.Maximum = 100
        Me.TrackBar11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar11.Value = 100
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(5, 720)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(60, 20)
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Text = "Titel 7"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(68, 718)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(277, 22)
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(5, 744)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(340, 22)
        '
        'cmd_open_7
        '
        Me.cmd_open_7.Location = New System.Drawing.Point(5, 770)
        Me.cmd_open_7.Name = "cmd_open_7"
        Me.cmd_open_7.Size = New System.Drawing.Size(82, 28)
        Me.cmd_open_7.Text = "Öffnen"
        '
        'cmd_play_7
        '
        Me.cmd_play_7.Location = New System.Drawing.Point(89, 770)
        Me.cmd_play_7.Name = "cmd_play_7"
        Me.cmd_play_7.Size = New System.Drawing.Size(82, 28)
        Me.cmd_play_7.Text = "Play"
        Me.cmd_play_7.BackColor = System.Drawing.Color.Green
        '
        'cmd_stop_7
        '
        Me.cmd_stop_7.Location = New System.Drawing.Point(173, 770)
        Me.cmd_stop_7.Name = "cmd_stop_7"
        Me.cmd_stop_7.Size = New System.Drawing.Size(82, 28)
        Me.cmd_stop_7.Text = "Stop"
        '
        'cmd_loop7
        '
        Me.cmd_loop7.Location = New System.Drawing.Point(257, 770)
        Me.cmd_loop7.Name = "cmd_loop7"
        Me.cmd_loop7.Size = New System.Drawing.Size(88, 28)
        Me.cmd_loop7.Text = "Loop"
        Me.cmd_loop7.BackColor = System.Drawing.Color.Red
        '
        'lbl_p7_duration
        '
        Me.lbl_p7_duration.Location = New System.Drawing.Point(5, 806)
        Me.lbl_p7_duration.Name = "lbl_p7_duration"
        Me.lbl_p7_duration.Size = New System.Drawing.Size(50, 18)
        Me.lbl_p7_duration.Text = "00:00"
        '
        'lbl_curpos7
        '
        Me.lbl_curpos7.Location = New System.Drawing.Point(57, 806)
        Me.lbl_curpos7.Name = "lbl_curpos7"
        Me.lbl_curpos7.Size = New System.Drawing.Size(50, 18)
        Me.lbl_curpos7.Text = "00:00"
        '
        'lbl_rest7
        '
        Me.lbl_rest7.Location = New System.Drawing.Point(109, 806)
        Me.lbl_rest7.Name = "lbl_rest7"
        Me.lbl_rest7.Size = New System.Drawing.Size(50, 18)
        Me.lbl_rest7.Text = "00:00"
        '
        'TrackBar13
        '
        Me.TrackBar13.Location = New System.Drawing.Point(163, 802)
        Me.TrackBar13.Name = "TrackBar13"
        Me.TrackBar13.Size = New System.Drawing.Size(182, 30)
        Me.TrackBar13.Maximum = 100
        Me.TrackBar13.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar13.Value = 100
        '
        'txt_label_year
        '
        Me.txt_label_year.Location = New System.Drawing.Point(946, 30)
        Me.txt_label_year.Name = "txt_label_year"
        Me.txt_label_year.Size = New System.Drawing.Size(100, 20)
        Me.txt_label_year.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_label_year.ReadOnly = True
        Me.txt_label_year.Text = "Jahr:"
        '
        'cmb_year
        '
        Me.cmb_year.Location = New System.Drawing.Point(1050, 28)
        Me.cmb_year.Name = "cmb_year"
        Me.cmb_year.Size = New System.Drawing.Size(120, 24)
        '
        'txt_label_party
        '
        Me.txt_label_party.Location = New System.Drawing.Point(946, 58)
        Me.txt_label_party.Name = "txt_label_party"
        Me.txt_label_party.Size = New System.Drawing.Size(100, 20)
        Me.txt_label_party.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_label_party.ReadOnly = True
        Me.txt_label_party.Text = "Veranstaltung:"
        '
        'cmb_party
        '
        Me.cmb_party.Location = New System.Drawing.Point(1050, 56)
        Me.cmb_party.Name = "cmb_party"
        Me.cmb_party.Size = New System.Drawing.Size(298, 24)
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(946, 88)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(100, 20)
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Text = "Zugaben"
        '
        'cmd_zugabe1
        '
        Me.cmd_zugabe1.Location = New System.Drawing.Point(946, 110)
        Me.cmd_zugabe1.Name = "cmd_zugabe1"
        Me.cmd_zugabe1.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe1.Text = "Zugabe 1"
        '
        'txt_zugabe1
        '
        Me.txt_zugabe1.Location = New System.Drawing.Point(1036, 112)
        Me.txt_zugabe1.Name = "txt_zugabe1"
        Me.txt_zugabe1.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe1.Text = "30"
        '
        'cmd_zugabe2
        '
        Me.cmd_zugabe2.Location = New System.Drawing.Point(1081, 110)
        Me.cmd_zugabe2.Name = "cmd_zugabe2"
        Me.cmd_zugabe2.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe2.Text = "Zugabe 2"
        '
        'txt_zugabe2
        '
        Me.txt_zugabe2.Location = New System.Drawing.Point(1171, 112)
        Me.txt_zugabe2.Name = "txt_zugabe2"
        Me.txt_zugabe2.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe2.Text = "60"
        '
        'cmd_zugabe3
        '
        Me.cmd_zugabe3.Location = New System.Drawing.Point(1216, 110)
        Me.cmd_zugabe3.Name = "cmd_zugabe3"
        Me.cmd_zugabe3.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe3.Text = "Zugabe 3"
        '
        'txt_zugabe3
        '
        Me.txt_zugabe3.Location = New System.Drawing.Point(1306, 112)
        Me.txt_zugabe3.Name = "txt_zugabe3"
        Me.txt_zugabe3.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe3.Text = "90"
        '
        'cmd_zugabe4
        '
        Me.cmd_zugabe4.Location = New System.Drawing.Point(946, 138)
        Me.cmd_zugabe4.Name = "cmd_zugabe4"
        Me.cmd_zugabe4.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe4.Text = "Zugabe 4"
        '
        'txt_zugabe4
        '
        Me.txt_zugabe4.Location = New System.Drawing.Point(1036, 140)
        Me.txt_zugabe4.Name = "txt_zugabe4"
        Me.txt_zugabe4.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe4.Text = "120"
        '
        'cmd_zugabe5
        '
        Me.cmd_zugabe5.Location = New System.Drawing.Point(1081, 138)
        Me.cmd_zugabe5.Name = "cmd_zugabe5"
        Me.cmd_zugabe5.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe5.Text = "Zugabe 5"
        '
        'txt_zugabe5
        '
        Me.txt_zugabe5.Location = New System.Drawing.Point(1171, 140)
        Me.txt_zugabe5.Name = "txt_zugabe5"
        Me.txt_zugabe5.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe5.Text = "150"
        '
        'cmd_zugabe6
        '
        Me.cmd_zugabe6.Location = New System.Drawing.Point(1216, 138)
        Me.cmd_zugabe6.Name = "cmd_zugabe6"
        Me.cmd_zugabe6.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe6.Text = "Zugabe 6"
        '
        'txt_zugabe6
        '
        Me.txt_zugabe6.Location = New System.Drawing.Point(1306, 140)
        Me.txt_zugabe6.Name = "txt_zugabe6"
        Me.txt_zugabe6.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe6.Text = "180"
        '
        'cmd_zugabe7
        '
        Me.cmd_zugabe7.Location = New System.Drawing.Point(946, 166)
        Me.cmd_zugabe7.Name = "cmd_zugabe7"
        Me.cmd_zugabe7.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe7.Text = "Zugabe 7"
        '
        'txt_zugabe7
        '
        Me.txt_zugabe7.Location = New System.Drawing.Point(1036, 168)
        Me.txt_zugabe7.Name = "txt_zugabe7"
        Me.txt_zugabe7.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe7.Text = "210"
        '
        'cmd_zugabe8
        '
        Me.cmd_zugabe8.Location = New System.Drawing.Point(1081, 166)
        Me.cmd_zugabe8.Name = "cmd_zugabe8"
        Me.cmd_zugabe8.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe8.Text = "Zugabe 8"
        '
        'txt_zugabe8
        '
        Me.txt_zugabe8.Location = New System.Drawing.Point(1171, 168)
        Me.txt_zugabe8.Name = "txt_zugabe8"
        Me.txt_zugabe8.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe8.Text = "240"
        '
        'cmd_zugabe9
        '
        Me.cmd_zugabe9.Location = New System.Drawing.Point(1216, 166)
        Me.cmd_zugabe9.Name = "cmd_zugabe9"
        Me.cmd_zugabe9.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe9.Text = "Zugabe 9"
        '
        'txt_zugabe9
        '
        Me.txt_zugabe9.Location = New System.Drawing.Point(1306, 168)
        Me.txt_zugabe9.Name = "txt_zugabe9"
        Me.txt_zugabe9.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe9.Text = "270"
        '
        'cmd_zugabe10
        '
        Me.cmd_zugabe10.Location = New System.Drawing.Point(946, 194)
        Me.cmd_zugabe10.Name = "cmd_zugabe10"
        Me.cmd_zugabe10.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe10.Text = "Zugabe 10"
        '
        'txt_zugabe10
        '
        Me.txt_zugabe10.Location = New System.Drawing.Point(1036, 196)
        Me.txt_zugabe10.Name = "txt_zugabe10"
        Me.txt_zugabe10.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe10.Text = "300"
        '
        'cmd_zugabe11
        '
        Me.cmd_zugabe11.Location = New System.Drawing.Point(1081, 194)
        Me.cmd_zugabe11.Name = "cmd_zugabe11"
        Me.cmd_zugabe11.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe11.Text = "Zugabe 11"
        '
        'txt_zugabe11
        '
        Me.txt_zugabe11.Location = New System.Drawing.Point(1171, 196)
        Me.txt_zugabe11.Name = "txt_zugabe11"
        Me.txt_zugabe11.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe11.Text = "330"
        '
        'cmd_zugabe12
        '
        Me.cmd_zugabe12.Location = New System.Drawing.Point(1216, 194)
        Me.cmd_zugabe12.Name = "cmd_zugabe12"
        Me.cmd_zugabe12.Size = New System.Drawing.Size(88, 26)
        Me.cmd_zugabe12.Text = "Zugabe 12"
        '
        'txt_zugabe12
        '
        Me.txt_zugabe12.Location = New System.Drawing.Point(1306, 196)
        Me.txt_zugabe12.Name = "txt_zugabe12"
        Me.txt_zugabe12.Size = New System.Drawing.Size(40, 22)
        Me.txt_zugabe12.Text = "360"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(946, 224)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(404, 272)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cmd_notes_del_1)
        Me.TabPage3.Controls.Add(Me.txt_notes_1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Notizen"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.picbox_nummern)
        Me.TabPage4.Controls.Add(Me.cmb_soundcards)
        Me.TabPage4.Controls.Add(Me.TextBox39)
        Me.TabPage4.Controls.Add(Me.TrackBar2_rnh)
        Me.TabPage4.Controls.Add(Me.TrackBar_reinhoeren)
        Me.TabPage4.Controls.Add(Me.lbl_reinhoeren)
        Me.TabPage4.Controls.Add(Me.btn_stop_test)
        Me.TabPage4.Controls.Add(Me.btn_play_test)
        Me.TabPage4.Controls.Add(Me.btn_open_test)
        Me.TabPage4.Controls.Add(Me.lbl_lied_reinhoeren)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Reinhören"
        '
        'txt_notes_1
        '
        Me.txt_notes_1.Location = New System.Drawing.Point(3, 3)
        Me.txt_notes_1.Name = "txt_notes_1"
        Me.txt_notes_1.Size = New System.Drawing.Size(390, 202)
        Me.txt_notes_1.Text = "Notizbereich"
        Me.txt_notes_1.Multiline = True
        Me.txt_notes_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'cmd_notes_del_1
        '
        Me.cmd_notes_del_1.Location = New System.Drawing.Point(3, 210)
        Me.cmd_notes_del_1.Name = "cmd_notes_del_1"
        Me.cmd_notes_del_1.Size = New System.Drawing.Size(150, 28)
        Me.cmd_notes_del_1.Text = "Notizen löschen"
        '
        'lbl_lied_reinhoeren
        '
        Me.lbl_lied_reinhoeren.Location = New System.Drawing.Point(3, 3)
        Me.lbl_lied_reinhoeren.Name = "lbl_lied_reinhoeren"
        Me.lbl_lied_reinhoeren.Size = New System.Drawing.Size(390, 36)
        Me.lbl_lied_reinhoeren.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'btn_open_test
        '
        Me.btn_open_test.Location = New System.Drawing.Point(3, 44)
        Me.btn_open_test.Name = "btn_open_test"
        Me.btn_open_test.Size = New System.Drawing.Size(80, 28)
        Me.btn_open_test.Text = "Öffnen"
        '
        'btn_play_test
        '
        Me.btn_play_test.Location = New System.Drawing.Point(87, 44)
        Me.btn_play_test.Name = "btn_play_test"
        Me.btn_play_test.Size = New System.Drawing.Size(80, 28)
        Me.btn_play_test.Text = "Play"
        Me.btn_play_test.BackColor = System.Drawing.Color.Green
        '
        'btn_stop_test
        '
        Me.btn_stop_test.Location = New System.Drawing.Point(171, 44)
        Me.btn_stop_test.Name = "btn_stop_test"
        Me.btn_stop_test.Size = New System.Drawing.Size(80, 28)
        Me.btn_stop_test.Text = "Stop"
        '
        'lbl_reinhoeren
        '
        Me.lbl_reinhoeren.Location = New System.Drawing.Point(258, 50)
        Me.lbl_reinhoeren.Name = "lbl_reinhoeren"
        Me.lbl_reinhoeren.Size = New System.Drawing.Size(120, 18)
        Me.lbl_reinhoeren.Text = "00:00 | 00:00"
        '
        'TrackBar_reinhoeren
        '
        Me.TrackBar_reinhoeren.Location = New System.Drawing.Point(3, 76)
        Me.TrackBar_reinhoeren.Name = "TrackBar_reinhoeren"
        Me.TrackBar_reinhoeren.Size = New System.Drawing.Size(390, 30)
        Me.TrackBar_reinhoeren.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar2_rnh
        '
        Me.TrackBar2_rnh.Location = New System.Drawing.Point(3, 110)
        Me.TrackBar2_rnh.Name = "TrackBar2_rnh"
        Me.TrackBar2_rnh.Size = New System.Drawing.Size(200, 30)
        Me.TrackBar2_rnh.Maximum = 100
        Me.TrackBar2_rnh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(208, 114)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(80, 20)
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Text = "Soundkarte:"
        '
        'cmb_soundcards
        '
        Me.cmb_soundcards.Location = New System.Drawing.Point(290, 112)
        Me.cmb_soundcards.Name = "cmb_soundcards"
        Me.cmb_soundcards.Size = New System.Drawing.Size(103, 24)
        Me.cmb_soundcards.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_soundcards.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'picbox_nummern
        '
        Me.picbox_nummern.Location = New System.Drawing.Point(3, 146)
        Me.picbox_nummern.Name = "picbox_nummern"
        Me.picbox_nummern.Size = New System.Drawing.Size(390, 94)
        Me.picbox_nummern.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'TBTextToSpeech
        '
        Me.TBTextToSpeech.Location = New System.Drawing.Point(946, 502)
        Me.TBTextToSpeech.Name = "TBTextToSpeech"
        Me.TBTextToSpeech.Size = New System.Drawing.Size(300, 24)
        '
        'btn_pcspeak
        '
        Me.btn_pcspeak.Location = New System.Drawing.Point(1250, 500)
        Me.btn_pcspeak.Name = "btn_pcspeak"
        Me.btn_pcspeak.Size = New System.Drawing.Size(100, 28)
        Me.btn_pcspeak.Text = "Sprechen"
        '
        'txt_thanks
        '
        Me.txt_thanks.Location = New System.Drawing.Point(946, 532)
        Me.txt_thanks.Name = "txt_thanks"
        Me.txt_thanks.Size = New System.Drawing.Size(200, 22)
        Me.txt_thanks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txt_thanks.ReadOnly = True
        Me.txt_thanks.Text = "Vielen Dank!"
        '
        'txt_spider
        '
        Me.txt_spider.Location = New System.Drawing.Point(1150, 532)
        Me.txt_spider.Name = "txt_spider"
        Me.txt_spider.Size = New System.Drawing.Size(200, 22)
        Me.txt_spider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txt_spider.ReadOnly = True
        Me.txt_spider.Text = "Ich glaub ich Spinne!"
        '
        'txt_ghost
        '
        Me.txt_ghost.Location = New System.Drawing.Point(946, 558)
        Me.txt_ghost.Name = "txt_ghost"
        Me.txt_ghost.Size = New System.Drawing.Size(200, 22)
        Me.txt_ghost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txt_ghost.ReadOnly = True
        Me.txt_ghost.Text = "Geh mir nicht auf die Nerven!"
        '
        'txt_ok
        '
        Me.txt_ok.Location = New System.Drawing.Point(1150, 558)
        Me.txt_ok.Name = "txt_ok"
        Me.txt_ok.Size = New System.Drawing.Size(200, 22)
        Me.txt_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txt_ok.ReadOnly = True
        Me.txt_ok.Text = "Ohhkidoki!"
        '
        'TextBox999
        '
        Me.TextBox999.Location = New System.Drawing.Point(946, 588)
        Me.TextBox999.Name = "TextBox999"
        Me.TextBox999.Size = New System.Drawing.Size(60, 20)
        Me.TextBox999.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox999.ReadOnly = True
        Me.TextBox999.Text = "Licht:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1010, 586)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 26)
        Me.Button4.Text = "Step 1"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1078, 586)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(66, 26)
        Me.Button5.Text = "Step 2"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1146, 586)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(66, 26)
        Me.Button8.Text = "Step 3"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1214, 586)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(66, 26)
        Me.Button7.Text = "Step 4"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(1282, 586)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(66, 26)
        Me.Button10.Text = "Black"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(946, 622)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(60, 20)
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Text = "Dimmer:"
        '
        'TrackBar_Dimmer
        '
        Me.TrackBar_Dimmer.Location = New System.Drawing.Point(1010, 616)
        Me.TrackBar_Dimmer.Name = "TrackBar_Dimmer"
        Me.TrackBar_Dimmer.Size = New System.Drawing.Size(200, 30)
        Me.TrackBar_Dimmer.Maximum = 100
        Me.TrackBar_Dimmer.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'cmd_dimmer_down
        '
        Me.cmd_dimmer_down.Location = New System.Drawing.Point(1214, 616)
        Me.cmd_dimmer_down.Name = "cmd_dimmer_down"
        Me.cmd_dimmer_down.Size = New System.Drawing.Size(66, 26)
        Me.cmd_dimmer_down.Text = "Aus"
        '
        'cmd_dimmer_up
        '
        Me.cmd_dimmer_up.Location = New System.Drawing.Point(1282, 616)
        Me.cmd_dimmer_up.Name = "cmd_dimmer_up"
        Me.cmd_dimmer_up.Size = New System.Drawing.Size(66, 26)
        Me.cmd_dimmer_up.Text = "An"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(946, 654)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(60, 20)
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Text = "Rollo:"
        '
        'btn_rollo_hoch
        '
        Me.btn_rollo_hoch.Location = New System.Drawing.Point(1010, 650)
        Me.btn_rollo_hoch.Name = "btn_rollo_hoch"
        Me.btn_rollo_hoch.Size = New System.Drawing.Size(100, 26)
        Me.btn_rollo_hoch.Text = "Hoch"
        '
        'btn_rollo_runter
        '
        Me.btn_rollo_runter.Location = New System.Drawing.Point(1114, 650)
        Me.btn_rollo_runter.Name = "btn_rollo_runter"
        Me.btn_rollo_runter.Size = New System.Drawing.Size(100, 26)
        Me.btn_rollo_runter.Text = "Runter"
        '
        'txt_notes_bel
        '
        Me.txt_notes_bel.Location = New System.Drawing.Point(946, 682)
        Me.txt_notes_bel.Name = "txt_notes_bel"
        Me.txt_notes_bel.Size = New System.Drawing.Size(404, 90)
        Me.txt_notes_bel.Multiline = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(946, 780)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'btnIP
        '
        Me.btnIP.Location = New System.Drawing.Point(992, 786)
        Me.btnIP.Name = "btnIP"
        Me.btnIP.Size = New System.Drawing.Size(80, 28)
        Me.btnIP.Text = "IP"
        '
        'btn_extend
        '
        Me.btn_extend.Location = New System.Drawing.Point(1310, 786)
        Me.btn_extend.Name = "btn_extend"
        Me.btn_extend.Size = New System.Drawing.Size(40, 28)
        Me.btn_extend.Text = ">"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(1360, 30)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(250, 20)
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.ReadOnly = True
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(1360, 56)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(250, 24)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1360, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(1360, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(1360, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 20)
        '
        'btn_cover
        '
        Me.btn_cover.Location = New System.Drawing.Point(1360, 190)
        Me.btn_cover.Name = "btn_cover"
        Me.btn_cover.Size = New System.Drawing.Size(120, 26)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1490, 190)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 26)
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(1360, 220)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(120, 26)
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(1490, 220)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(120, 26)
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(1360, 250)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(120, 26)
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(1490, 250)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(120, 26)
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(1360, 280)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(120, 26)
        '
        'TrackBar_dj_modus
        '
        Me.TrackBar_dj_modus.Location = New System.Drawing.Point(1360, 310)
        Me.TrackBar_dj_modus.Name = "TrackBar_dj_modus"
        Me.TrackBar_dj_modus.Size = New System.Drawing.Size(250, 45)
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'AxWindowsMediaPlayer2
        '
        Me.AxWindowsMediaPlayer2.Name = "AxWindowsMediaPlayer2"
        Me.AxWindowsMediaPlayer2.Visible = False
        '
        'AxWindowsMediaPlayer3
        '
        Me.AxWindowsMediaPlayer3.Name = "AxWindowsMediaPlayer3"
        Me.AxWindowsMediaPlayer3.Visible = False
        '
        'AxWindowsMediaPlayer4
        '
        Me.AxWindowsMediaPlayer4.Name = "AxWindowsMediaPlayer4"
        Me.AxWindowsMediaPlayer4.Visible = False
        '
        'AxWindowsMediaPlayer5
        '
        Me.AxWindowsMediaPlayer5.Name = "AxWindowsMediaPlayer5"
        Me.AxWindowsMediaPlayer5.Visible = False
        '
        'AxWindowsMediaPlayer6
        '
        Me.AxWindowsMediaPlayer6.Name = "AxWindowsMediaPlayer6"
        Me.AxWindowsMediaPlayer6.Visible = False
        '
        'AxWindowsMediaPlayer7
        '
        Me.AxWindowsMediaPlayer7.Name = "AxWindowsMediaPlayer7"
        Me.AxWindowsMediaPlayer7.Visible = False
        '
        'AxWindowsMediaPlayerFade11
        '
        Me.AxWindowsMediaPlayerFade11.Name = "AxWindowsMediaPlayerFade11"
        Me.AxWindowsMediaPlayerFade11.Visible = False
        '
        'AxWindowsMediaPlayerFade22
        '
        Me.AxWindowsMediaPlayerFade22.Name = "AxWindowsMediaPlayerFade22"
        Me.AxWindowsMediaPlayerFade22.Visible = False
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernToolStripMenuItem, Me.LadenToolStripMenuItem, Me.KopierenToolStripMenuItem, Me.LeerenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'LadenToolStripMenuItem
        '
        Me.LadenToolStripMenuItem.Name = "LadenToolStripMenuItem"
        Me.LadenToolStripMenuItem.Text = "Laden"
        '
        'KopierenToolStripMenuItem
        '
        Me.KopierenToolStripMenuItem.Name = "KopierenToolStripMenuItem"
        Me.KopierenToolStripMenuItem.Text = "Kopieren"
        '
        'LeerenToolStripMenuItem
        '
        Me.LeerenToolStripMenuItem.Name = "LeerenToolStripMenuItem"
        Me.LeerenToolStripMenuItem.Text = "Leeren"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'ProgrammToolStripMenuItem
        '
        Me.ProgrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LizenzAnzeigenToolStripMenuItem, Me.ListeAnpassenToolStripMenuItem, Me.WebsiteToolStripMenuItem, Me.BETAToolStripMenuItem})
        Me.ProgrammToolStripMenuItem.Name = "ProgrammToolStripMenuItem"
        Me.ProgrammToolStripMenuItem.Text = "Programm"
        '
        'LizenzAnzeigenToolStripMenuItem
        '
        Me.LizenzAnzeigenToolStripMenuItem.Name = "LizenzAnzeigenToolStripMenuItem"
        Me.LizenzAnzeigenToolStripMenuItem.Text = "Lizenz anzeigen"
        '
        'ListeAnpassenToolStripMenuItem
        '
        Me.ListeAnpassenToolStripMenuItem.Name = "ListeAnpassenToolStripMenuItem"
        Me.ListeAnpassenToolStripMenuItem.Text = "Liste anpassen"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Text = "Website"
        '
        'BETAToolStripMenuItem
        '
        Me.BETAToolStripMenuItem.Name = "BETAToolStripMenuItem"
        Me.BETAToolStripMenuItem.Text = "BETA"
        '
        'ReinhörenToolStripMenuItem
        '
        Me.ReinhörenToolStripMenuItem.Name = "ReinhörenToolStripMenuItem"
        Me.ReinhörenToolStripMenuItem.Text = "Reinhören"
        '
        'EintragLöschenToolStripMenuItem
        '
        Me.EintragLöschenToolStripMenuItem.Name = "EintragLöschenToolStripMenuItem"
        Me.EintragLöschenToolStripMenuItem.Text = "Eintrag löschen"
        '
        'PfadÖffnenToolStripMenuItem
        '
        Me.PfadÖffnenToolStripMenuItem.Name = "PfadÖffnenToolStripMenuItem"
        Me.PfadÖffnenToolStripMenuItem.Text = "Pfad öffnen"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 250
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 500
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 500
        '
        'Timer7
        '
        Me.Timer7.Enabled = True
        Me.Timer7.Interval = 250
        '
        'Timer_fade_test
        '
        Me.Timer_fade_test.Interval = 100
        '
        'timerLaufschrift
        '
        Me.timerLaufschrift.Interval = 20
        '
        'timerlaufschrift_fade11
        '
        Me.timerlaufschrift_fade11.Interval = 20
        '
        'timerlaufschrift_fade22
        '
        Me.timerlaufschrift_fade22.Interval = 20
        '
        'Timer_reinhoeren
        '
        Me.Timer_reinhoeren.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        '
        'frm_main
        '
        Me.ClientSize = New System.Drawing.Size(1355, 887)
        Me.Controls.Add(Me.AxWindowsMediaPlayerFade22)
        Me.Controls.Add(Me.AxWindowsMediaPlayerFade11)
        Me.Controls.Add(Me.AxWindowsMediaPlayer7)
        Me.Controls.Add(Me.AxWindowsMediaPlayer6)
        Me.Controls.Add(Me.AxWindowsMediaPlayer5)
        Me.Controls.Add(Me.AxWindowsMediaPlayer4)
        Me.Controls.Add(Me.AxWindowsMediaPlayer3)
        Me.Controls.Add(Me.AxWindowsMediaPlayer2)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.TrackBar_dj_modus)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_cover)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.btn_extend)
        Me.Controls.Add(Me.btnIP)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txt_notes_bel)
        Me.Controls.Add(Me.btn_rollo_runter)
        Me.Controls.Add(Me.btn_rollo_hoch)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.cmd_dimmer_up)
        Me.Controls.Add(Me.cmd_dimmer_down)
        Me.Controls.Add(Me.TrackBar_Dimmer)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TextBox999)
        Me.Controls.Add(Me.txt_ok)
        Me.Controls.Add(Me.txt_ghost)
        Me.Controls.Add(Me.txt_spider)
        Me.Controls.Add(Me.txt_thanks)
        Me.Controls.Add(Me.btn_pcspeak)
        Me.Controls.Add(Me.TBTextToSpeech)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.txt_zugabe12)
        Me.Controls.Add(Me.cmd_zugabe12)
        Me.Controls.Add(Me.txt_zugabe11)
        Me.Controls.Add(Me.cmd_zugabe11)
        Me.Controls.Add(Me.txt_zugabe10)
        Me.Controls.Add(Me.cmd_zugabe10)
        Me.Controls.Add(Me.txt_zugabe9)
        Me.Controls.Add(Me.cmd_zugabe9)
        Me.Controls.Add(Me.txt_zugabe8)
        Me.Controls.Add(Me.cmd_zugabe8)
        Me.Controls.Add(Me.txt_zugabe7)
        Me.Controls.Add(Me.cmd_zugabe7)
        Me.Controls.Add(Me.txt_zugabe6)
        Me.Controls.Add(Me.cmd_zugabe6)
        Me.Controls.Add(Me.txt_zugabe5)
        Me.Controls.Add(Me.cmd_zugabe5)
        Me.Controls.Add(Me.txt_zugabe4)
        Me.Controls.Add(Me.cmd_zugabe4)
        Me.Controls.Add(Me.txt_zugabe3)
        Me.Controls.Add(Me.cmd_zugabe3)
        Me.Controls.Add(Me.txt_zugabe2)
        Me.Controls.Add(Me.cmd_zugabe2)
        Me.Controls.Add(Me.txt_zugabe1)
        Me.Controls.Add(Me.cmd_zugabe1)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.cmb_party)
        Me.Controls.Add(Me.txt_label_party)
        Me.Controls.Add(Me.cmb_year)
        Me.Controls.Add(Me.txt_label_year)
        Me.Controls.Add(Me.TrackBar13)
        Me.Controls.Add(Me.lbl_rest7)
        Me.Controls.Add(Me.lbl_curpos7)
        Me.Controls.Add(Me.lbl_p7_duration)
        Me.Controls.Add(Me.cmd_loop7)
        Me.Controls.Add(Me.cmd_stop_7)
        Me.Controls.Add(Me.cmd_play_7)
        Me.Controls.Add(Me.cmd_open_7)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TrackBar11)
        Me.Controls.Add(Me.lbl_rest6)
        Me.Controls.Add(Me.lbl_curpos6)
        Me.Controls.Add(Me.lbl_p6_duration)
        Me.Controls.Add(Me.cmd_loop6)
        Me.Controls.Add(Me.cmd_stop_6)
        Me.Controls.Add(Me.cmd_play_6)
        Me.Controls.Add(Me.cmd_open_6)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TrackBar9)
        Me.Controls.Add(Me.lbl_rest5)
        Me.Controls.Add(Me.lbl_curpos5)
        Me.Controls.Add(Me.lbl_p5_duration)
        Me.Controls.Add(Me.cmd_loop5)
        Me.Controls.Add(Me.cmd_stop_5)
        Me.Controls.Add(Me.cmd_play_5)
        Me.Controls.Add(Me.cmd_open_5)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TrackBar7)
        Me.Controls.Add(Me.lbl_rest4)
        Me.Controls.Add(Me.lbl_curpos4)
        Me.Controls.Add(Me.lbl_p4_duration)
        Me.Controls.Add(Me.cmd_loop4)
        Me.Controls.Add(Me.cmd_stop_4)
        Me.Controls.Add(Me.cmd_play_4)
        Me.Controls.Add(Me.cmd_open_4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TrackBar5)
        Me.Controls.Add(Me.lbl_rest3)
        Me.Controls.Add(Me.lbl_curpos3)
        Me.Controls.Add(Me.lbl_p3_duration)
        Me.Controls.Add(Me.cmd_loop3)
        Me.Controls.Add(Me.cmd_stop_3)
        Me.Controls.Add(Me.cmd_play_3)
        Me.Controls.Add(Me.cmd_open_3)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.lbl_rest2)
        Me.Controls.Add(Me.lbl_curpos2)
        Me.Controls.Add(Me.lbl_p2_duration)
        Me.Controls.Add(Me.cmd_loop2)
        Me.Controls.Add(Me.cmd_stop_2)
        Me.Controls.Add(Me.cmd_play_2)
        Me.Controls.Add(Me.cmd_open_2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmd_del_pl1_all_1)
        Me.Controls.Add(Me.cmd_del_pl1_entry_1)
        Me.Controls.Add(Me.cmd_shuffle)
        Me.Controls.Add(Me.cmd_playlist_1)
        Me.Controls.Add(Me.cmd_stop_1)
        Me.Controls.Add(Me.cmd_play_1)
        Me.Controls.Add(Me.cmd_open_m3u_neu)
        Me.Controls.Add(Me.cmd_open_1)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.cmd_beamer_1)
        Me.Controls.Add(Me.cmd_loop)
        Me.Controls.Add(Me.cmd_mute)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.lbl_rest)
        Me.Controls.Add(Me.lbl_curpos)
        Me.Controls.Add(Me.lbl_p1_duration)
        Me.Controls.Add(Me.GTrackBar_play1)
        Me.Controls.Add(Me.panelLaufschrift)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.panelLaufschrift_fade22.ResumeLayout(False)
        Me.panelLaufschrift_fade22.PerformLayout()
        Me.panelLaufschrift_fade11.ResumeLayout(False)
        Me.panelLaufschrift_fade11.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.panelLaufschrift.ResumeLayout(False)
        Me.panelLaufschrift.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop4 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop5 As System.Windows.Forms.Button
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop6 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_6 As System.Windows.Forms.Button
    Friend WithEvents cmd_stop_6 As System.Windows.Forms.Button
    Friend WithEvents btnIP As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PfadÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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

    Friend WithEvents txt_spider As System.Windows.Forms.TextBox
    Friend WithEvents txt_thanks As System.Windows.Forms.TextBox
    Friend WithEvents TBTextToSpeech As System.Windows.Forms.TextBox
    Friend WithEvents btn_pcspeak As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_label_party As System.Windows.Forms.TextBox
    Friend WithEvents txt_label_year As System.Windows.Forms.TextBox
    Friend WithEvents cmb_party As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_year As System.Windows.Forms.ComboBox
    Friend WithEvents txt_zugabe1 As System.Windows.Forms.TextBox
    Friend WithEvents cmd_zugabe1 As System.Windows.Forms.Button
    Friend WithEvents lbl_rest As System.Windows.Forms.Label
    Friend WithEvents cmd_notes_del_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_del_pl1_all_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_del_pl1_entry_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_loop As System.Windows.Forms.Button
    Friend WithEvents cmd_stop_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_beamer_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_playlist_1 As System.Windows.Forms.Button
    Friend WithEvents cmd_play_1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_cover As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents timerLaufschrift As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog6 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog5 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog4 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents txt_notes_bel As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents cmd_zugabe5 As Button
    Friend WithEvents txt_zugabe5 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents txt_zugabe12 As TextBox
    Friend WithEvents cmd_zugabe12 As Button
    Friend WithEvents txt_zugabe11 As TextBox
    Friend WithEvents cmd_zugabe11 As Button
    Friend WithEvents txt_zugabe10 As TextBox
    Friend WithEvents cmd_zugabe10 As Button
    Friend WithEvents txt_zugabe9 As TextBox
    Friend WithEvents cmd_zugabe9 As Button
    Friend WithEvents txt_zugabe8 As TextBox
    Friend WithEvents cmd_zugabe8 As Button
    Friend WithEvents txt_zugabe7 As TextBox
    Friend WithEvents cmd_zugabe7 As Button
    Friend WithEvents txt_zugabe6 As TextBox
    Friend WithEvents cmd_zugabe6 As System.Windows.Forms.Button
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar13 As System.Windows.Forms.TrackBar
    Friend WithEvents cmd_loop7 As System.Windows.Forms.Button
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_rest7 As System.Windows.Forms.Label
    Friend WithEvents lbl_curpos7 As System.Windows.Forms.Label
    Friend WithEvents lbl_p7_duration As System.Windows.Forms.Label
    Friend WithEvents cmd_stop_7 As System.Windows.Forms.Button
    Friend WithEvents cmd_open_7 As System.Windows.Forms.Button
    Friend WithEvents cmd_play_7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents AxWindowsMediaPlayer7 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents AxWindowsMediaPlayerFade11 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents btnFade As System.Windows.Forms.Button
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Timer_fade_test As Timer
    Friend WithEvents AxWindowsMediaPlayerFade22 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents cmd_stop_fade11 As Button
    Friend WithEvents cmd_play_fade11 As Button
    Friend WithEvents lbl_duration_fade22 As Label
    Friend WithEvents lbl_rest_fade22 As Label
    Friend WithEvents lbl_cur_pos_fade22 As Label
    Friend WithEvents lbl_duration_fade11 As Label
    Friend WithEvents lbl_rest_fade11 As Label
    Friend WithEvents lbl_cur_pos_fade11 As Label
    Friend WithEvents cmd_play_fade22 As Button
    Friend WithEvents TrackBar_fade22 As TrackBar
    Friend WithEvents TrackBar_fade11 As TrackBar
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents cmd_stop_fade22 As Button
    Friend WithEvents panelLaufschrift_fade11 As Panel
    Friend WithEvents lblLaufschrift_fade11_1 As Label
    Friend WithEvents lblLaufschrift_fade11_2 As Label
    Friend WithEvents panelLaufschrift_fade22 As Panel
    Friend WithEvents lblLaufschrift_fade22_2 As Label
    Friend WithEvents lblLaufschrift_fade22_1 As Label
    Friend WithEvents timerlaufschrift_fade11 As Timer
    Friend WithEvents timerlaufschrift_fade22 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_vinyl As System.Windows.Forms.Timer
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TrackBar_dj_modus As System.Windows.Forms.TrackBar
    Friend WithEvents Timer_reinhoeren As System.Windows.Forms.Timer
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txt_notes_1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_lied_reinhoeren As System.Windows.Forms.Label
    Friend WithEvents btn_open_test As System.Windows.Forms.Button
    Friend WithEvents btn_play_test As System.Windows.Forms.Button
    Friend WithEvents lbl_reinhoeren As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents btn_stop_test As System.Windows.Forms.Button
    Friend WithEvents cmb_soundcards As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBar_reinhoeren As System.Windows.Forms.TrackBar
    Friend WithEvents ReinhörenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EintragLöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog8 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmd_open_m3u_neu As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents picbox_nummern As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_rollo_runter As System.Windows.Forms.Button
    Friend WithEvents btn_rollo_hoch As System.Windows.Forms.Button
    Friend WithEvents TrackBar_Dimmer As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LizenzAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeerenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BETAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar2_rnh As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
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
