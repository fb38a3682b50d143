Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameRulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutDuodecimScriptaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutProfessorIrvingFinkelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutTheLatinInscriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_status = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Start_Red = New System.Windows.Forms.PictureBox()
        Me.park_green = New System.Windows.Forms.PictureBox()
        Me.pb_crown = New System.Windows.Forms.PictureBox()
        Me.txt_info = New System.Windows.Forms.TextBox()
        Me.Die2 = New System.Windows.Forms.PictureBox()
        Me.Die1 = New System.Windows.Forms.PictureBox()
        Me.pctCurrPlayer = New System.Windows.Forms.PictureBox()
        Me.park_red = New System.Windows.Forms.PictureBox()
        Me.Start_Green = New System.Windows.Forms.PictureBox()
        Me.c6 = New System.Windows.Forms.PictureBox()
        Me.c5 = New System.Windows.Forms.PictureBox()
        Me.c4 = New System.Windows.Forms.PictureBox()
        Me.c3 = New System.Windows.Forms.PictureBox()
        Me.c2 = New System.Windows.Forms.PictureBox()
        Me.c1 = New System.Windows.Forms.PictureBox()
        Me.c7 = New System.Windows.Forms.PictureBox()
        Me.c8 = New System.Windows.Forms.PictureBox()
        Me.c9 = New System.Windows.Forms.PictureBox()
        Me.c10 = New System.Windows.Forms.PictureBox()
        Me.c11 = New System.Windows.Forms.PictureBox()
        Me.c12 = New System.Windows.Forms.PictureBox()
        Me.c18 = New System.Windows.Forms.PictureBox()
        Me.c17 = New System.Windows.Forms.PictureBox()
        Me.c16 = New System.Windows.Forms.PictureBox()
        Me.c15 = New System.Windows.Forms.PictureBox()
        Me.c14 = New System.Windows.Forms.PictureBox()
        Me.c13 = New System.Windows.Forms.PictureBox()
        Me.c24 = New System.Windows.Forms.PictureBox()
        Me.c23 = New System.Windows.Forms.PictureBox()
        Me.c22 = New System.Windows.Forms.PictureBox()
        Me.c21 = New System.Windows.Forms.PictureBox()
        Me.c20 = New System.Windows.Forms.PictureBox()
        Me.c19 = New System.Windows.Forms.PictureBox()
        Me.g6 = New System.Windows.Forms.PictureBox()
        Me.g5 = New System.Windows.Forms.PictureBox()
        Me.g4 = New System.Windows.Forms.PictureBox()
        Me.g3 = New System.Windows.Forms.PictureBox()
        Me.g2 = New System.Windows.Forms.PictureBox()
        Me.g1 = New System.Windows.Forms.PictureBox()
        Me.r6 = New System.Windows.Forms.PictureBox()
        Me.r5 = New System.Windows.Forms.PictureBox()
        Me.r4 = New System.Windows.Forms.PictureBox()
        Me.r3 = New System.Windows.Forms.PictureBox()
        Me.r2 = New System.Windows.Forms.PictureBox()
        Me.r1 = New System.Windows.Forms.PictureBox()
        Me.pb_cast = New System.Windows.Forms.PictureBox()
        Me.Die3 = New System.Windows.Forms.PictureBox()
        Me.lst_log = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pb_new_game = New System.Windows.Forms.PictureBox()
        Me.park = New System.Windows.Forms.PictureBox()
        Me.focus_kader = New System.Windows.Forms.PictureBox()
        Me.vink = New System.Windows.Forms.PictureBox()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.dice_kader_park = New System.Windows.Forms.PictureBox()
        Me.dice_marker_1 = New System.Windows.Forms.PictureBox()
        Me.dice_marker_3 = New System.Windows.Forms.PictureBox()
        Me.dice_marker_2 = New System.Windows.Forms.PictureBox()
        Me.pb_temp = New System.Windows.Forms.PictureBox()
        Me.highlight = New System.Windows.Forms.PictureBox()
        Me.move_options = New System.Windows.Forms.PictureBox()
        Me.StopGame = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.lbl_status.SuspendLayout()
        CType(Me.Start_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.park_green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_crown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCurrPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.park_red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Start_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.g1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.park, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_kader_park, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_marker_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_marker_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_marker_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.highlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.move_options, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1026, 24)
        Me.MenuStrip.TabIndex = 91
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.StopGame, Me.ToolStripMenuItem1, Me.ExitGameToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game ..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(176, 6)
        '
        'ExitGameToolStripMenuItem
        '
        Me.ExitGameToolStripMenuItem.Name = "ExitGameToolStripMenuItem"
        Me.ExitGameToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ExitGameToolStripMenuItem.Text = "Exit Game"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings ..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameRulesToolStripMenuItem, Me.AboutDuodecimScriptaToolStripMenuItem, Me.AboutProfessorIrvingFinkelToolStripMenuItem, Me.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem, Me.HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem, Me.AboutTheLatinInscriptionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'GameRulesToolStripMenuItem
        '
        Me.GameRulesToolStripMenuItem.Name = "GameRulesToolStripMenuItem"
        Me.GameRulesToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.GameRulesToolStripMenuItem.Text = "Game Rules ..."
        '
        'AboutDuodecimScriptaToolStripMenuItem
        '
        Me.AboutDuodecimScriptaToolStripMenuItem.Name = "AboutDuodecimScriptaToolStripMenuItem"
        Me.AboutDuodecimScriptaToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.AboutDuodecimScriptaToolStripMenuItem.Text = "About Duodecim Scripta ..."
        '
        'AboutProfessorIrvingFinkelToolStripMenuItem
        '
        Me.AboutProfessorIrvingFinkelToolStripMenuItem.Name = "AboutProfessorIrvingFinkelToolStripMenuItem"
        Me.AboutProfessorIrvingFinkelToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.AboutProfessorIrvingFinkelToolStripMenuItem.Text = "About Professor Irving Finkel ..."
        '
        'ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem
        '
        Me.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem.Name = "ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem"
        Me.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem.Text = "Professor Finkel's Duodecim Scripta Game (PDF) ..."
        '
        'HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem
        '
        Me.HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem.Name = "HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem"
        Me.HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem.Text = "History of DuodecimScripta (www.ancientgames.org) ..."
        '
        'AboutTheLatinInscriptionToolStripMenuItem
        '
        Me.AboutTheLatinInscriptionToolStripMenuItem.Name = "AboutTheLatinInscriptionToolStripMenuItem"
        Me.AboutTheLatinInscriptionToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.AboutTheLatinInscriptionToolStripMenuItem.Text = "About the Latin Inscription ..."
        '
        'lbl_status
        '
        Me.lbl_status.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_status.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.lbl_status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.lbl_status.Location = New System.Drawing.Point(0, 580)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(1026, 22)
        Me.lbl_status.TabIndex = 92
        Me.lbl_status.Text = "StatusStrip1"
        '
        'status
        '
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 17)
        '
        'Start_Red
        '
        Me.Start_Red.BackColor = System.Drawing.Color.Transparent
        Me.Start_Red.Location = New System.Drawing.Point(424, 336)
        Me.Start_Red.Name = "Start_Red"
        Me.Start_Red.Size = New System.Drawing.Size(60, 60)
        Me.Start_Red.TabIndex = 93
        Me.Start_Red.TabStop = False
        Me.Start_Red.Tag = "Red"
        '
        'park_green
        '
        Me.park_green.BackColor = System.Drawing.Color.Transparent
        Me.park_green.Image = CType(resources.GetObject("park_green.Image"), System.Drawing.Image)
        Me.park_green.Location = New System.Drawing.Point(787, 61)
        Me.park_green.Name = "park_green"
        Me.park_green.Size = New System.Drawing.Size(60, 60)
        Me.park_green.TabIndex = 94
        Me.park_green.TabStop = False
        '
        'pb_crown
        '
        Me.pb_crown.BackColor = System.Drawing.Color.Transparent
        Me.pb_crown.Image = CType(resources.GetObject("pb_crown.Image"), System.Drawing.Image)
        Me.pb_crown.Location = New System.Drawing.Point(761, 366)
        Me.pb_crown.Name = "pb_crown"
        Me.pb_crown.Size = New System.Drawing.Size(55, 32)
        Me.pb_crown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_crown.TabIndex = 285
        Me.pb_crown.TabStop = False
        Me.pb_crown.Visible = False
        '
        'txt_info
        '
        Me.txt_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.txt_info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_info.Location = New System.Drawing.Point(824, 389)
        Me.txt_info.Multiline = True
        Me.txt_info.Name = "txt_info"
        Me.txt_info.ReadOnly = True
        Me.txt_info.Size = New System.Drawing.Size(188, 57)
        Me.txt_info.TabIndex = 1
        '
        'Die2
        '
        Me.Die2.BackColor = System.Drawing.Color.Transparent
        Me.Die2.Image = CType(resources.GetObject("Die2.Image"), System.Drawing.Image)
        Me.Die2.Location = New System.Drawing.Point(869, 465)
        Me.Die2.Name = "Die2"
        Me.Die2.Size = New System.Drawing.Size(40, 40)
        Me.Die2.TabIndex = 241
        Me.Die2.TabStop = False
        Me.Die2.Tag = "3"
        '
        'Die1
        '
        Me.Die1.BackColor = System.Drawing.Color.Transparent
        Me.Die1.Image = CType(resources.GetObject("Die1.Image"), System.Drawing.Image)
        Me.Die1.Location = New System.Drawing.Point(808, 465)
        Me.Die1.Name = "Die1"
        Me.Die1.Size = New System.Drawing.Size(40, 40)
        Me.Die1.TabIndex = 240
        Me.Die1.TabStop = False
        Me.Die1.Tag = "4"
        '
        'pctCurrPlayer
        '
        Me.pctCurrPlayer.BackColor = System.Drawing.Color.Transparent
        Me.pctCurrPlayer.Image = CType(resources.GetObject("pctCurrPlayer.Image"), System.Drawing.Image)
        Me.pctCurrPlayer.Location = New System.Drawing.Point(759, 387)
        Me.pctCurrPlayer.Name = "pctCurrPlayer"
        Me.pctCurrPlayer.Size = New System.Drawing.Size(60, 60)
        Me.pctCurrPlayer.TabIndex = 0
        Me.pctCurrPlayer.TabStop = False
        '
        'park_red
        '
        Me.park_red.BackColor = System.Drawing.Color.Transparent
        Me.park_red.Image = CType(resources.GetObject("park_red.Image"), System.Drawing.Image)
        Me.park_red.Location = New System.Drawing.Point(929, 61)
        Me.park_red.Name = "park_red"
        Me.park_red.Size = New System.Drawing.Size(60, 60)
        Me.park_red.TabIndex = 290
        Me.park_red.TabStop = False
        '
        'Start_Green
        '
        Me.Start_Green.BackColor = System.Drawing.Color.Transparent
        Me.Start_Green.Location = New System.Drawing.Point(106, 336)
        Me.Start_Green.Name = "Start_Green"
        Me.Start_Green.Size = New System.Drawing.Size(60, 60)
        Me.Start_Green.TabIndex = 292
        Me.Start_Green.TabStop = False
        Me.Start_Green.Tag = "Green"
        '
        'c6
        '
        Me.c6.BackColor = System.Drawing.Color.Transparent
        Me.c6.Location = New System.Drawing.Point(393, 146)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(60, 60)
        Me.c6.TabIndex = 293
        Me.c6.TabStop = False
        '
        'c5
        '
        Me.c5.BackColor = System.Drawing.Color.Transparent
        Me.c5.Location = New System.Drawing.Point(452, 146)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(60, 60)
        Me.c5.TabIndex = 294
        Me.c5.TabStop = False
        '
        'c4
        '
        Me.c4.BackColor = System.Drawing.Color.Transparent
        Me.c4.Location = New System.Drawing.Point(511, 146)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(60, 60)
        Me.c4.TabIndex = 295
        Me.c4.TabStop = False
        '
        'c3
        '
        Me.c3.BackColor = System.Drawing.Color.Transparent
        Me.c3.Location = New System.Drawing.Point(570, 146)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(60, 60)
        Me.c3.TabIndex = 296
        Me.c3.TabStop = False
        '
        'c2
        '
        Me.c2.BackColor = System.Drawing.Color.Transparent
        Me.c2.Location = New System.Drawing.Point(630, 146)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(60, 60)
        Me.c2.TabIndex = 297
        Me.c2.TabStop = False
        '
        'c1
        '
        Me.c1.BackColor = System.Drawing.Color.Transparent
        Me.c1.Location = New System.Drawing.Point(689, 146)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(60, 60)
        Me.c1.TabIndex = 298
        Me.c1.TabStop = False
        '
        'c7
        '
        Me.c7.BackColor = System.Drawing.Color.Transparent
        Me.c7.Location = New System.Drawing.Point(315, 145)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(60, 60)
        Me.c7.TabIndex = 304
        Me.c7.TabStop = False
        '
        'c8
        '
        Me.c8.BackColor = System.Drawing.Color.Transparent
        Me.c8.Location = New System.Drawing.Point(256, 145)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(60, 60)
        Me.c8.TabIndex = 303
        Me.c8.TabStop = False
        '
        'c9
        '
        Me.c9.BackColor = System.Drawing.Color.Transparent
        Me.c9.Location = New System.Drawing.Point(196, 145)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(60, 60)
        Me.c9.TabIndex = 302
        Me.c9.TabStop = False
        '
        'c10
        '
        Me.c10.BackColor = System.Drawing.Color.Transparent
        Me.c10.Location = New System.Drawing.Point(137, 145)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(60, 60)
        Me.c10.TabIndex = 301
        Me.c10.TabStop = False
        '
        'c11
        '
        Me.c11.BackColor = System.Drawing.Color.Transparent
        Me.c11.Location = New System.Drawing.Point(78, 145)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(60, 60)
        Me.c11.TabIndex = 300
        Me.c11.TabStop = False
        '
        'c12
        '
        Me.c12.BackColor = System.Drawing.Color.Transparent
        Me.c12.Location = New System.Drawing.Point(19, 145)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(60, 60)
        Me.c12.TabIndex = 299
        Me.c12.TabStop = False
        '
        'c18
        '
        Me.c18.BackColor = System.Drawing.Color.Transparent
        Me.c18.Location = New System.Drawing.Point(315, 397)
        Me.c18.Name = "c18"
        Me.c18.Size = New System.Drawing.Size(60, 60)
        Me.c18.TabIndex = 310
        Me.c18.TabStop = False
        '
        'c17
        '
        Me.c17.BackColor = System.Drawing.Color.Transparent
        Me.c17.Location = New System.Drawing.Point(256, 397)
        Me.c17.Name = "c17"
        Me.c17.Size = New System.Drawing.Size(60, 60)
        Me.c17.TabIndex = 309
        Me.c17.TabStop = False
        '
        'c16
        '
        Me.c16.BackColor = System.Drawing.Color.Transparent
        Me.c16.Location = New System.Drawing.Point(196, 397)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(60, 60)
        Me.c16.TabIndex = 308
        Me.c16.TabStop = False
        '
        'c15
        '
        Me.c15.BackColor = System.Drawing.Color.Transparent
        Me.c15.Location = New System.Drawing.Point(137, 397)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(60, 60)
        Me.c15.TabIndex = 307
        Me.c15.TabStop = False
        '
        'c14
        '
        Me.c14.BackColor = System.Drawing.Color.Transparent
        Me.c14.Location = New System.Drawing.Point(78, 397)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(60, 60)
        Me.c14.TabIndex = 306
        Me.c14.TabStop = False
        '
        'c13
        '
        Me.c13.BackColor = System.Drawing.Color.Transparent
        Me.c13.Location = New System.Drawing.Point(19, 397)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(60, 60)
        Me.c13.TabIndex = 305
        Me.c13.TabStop = False
        '
        'c24
        '
        Me.c24.BackColor = System.Drawing.Color.Transparent
        Me.c24.Location = New System.Drawing.Point(689, 397)
        Me.c24.Name = "c24"
        Me.c24.Size = New System.Drawing.Size(60, 60)
        Me.c24.TabIndex = 316
        Me.c24.TabStop = False
        '
        'c23
        '
        Me.c23.BackColor = System.Drawing.Color.Transparent
        Me.c23.Location = New System.Drawing.Point(630, 397)
        Me.c23.Name = "c23"
        Me.c23.Size = New System.Drawing.Size(60, 60)
        Me.c23.TabIndex = 315
        Me.c23.TabStop = False
        '
        'c22
        '
        Me.c22.BackColor = System.Drawing.Color.Transparent
        Me.c22.Location = New System.Drawing.Point(570, 397)
        Me.c22.Name = "c22"
        Me.c22.Size = New System.Drawing.Size(60, 60)
        Me.c22.TabIndex = 314
        Me.c22.TabStop = False
        '
        'c21
        '
        Me.c21.BackColor = System.Drawing.Color.Transparent
        Me.c21.Location = New System.Drawing.Point(511, 397)
        Me.c21.Name = "c21"
        Me.c21.Size = New System.Drawing.Size(60, 60)
        Me.c21.TabIndex = 313
        Me.c21.TabStop = False
        '
        'c20
        '
        Me.c20.BackColor = System.Drawing.Color.Transparent
        Me.c20.Location = New System.Drawing.Point(452, 397)
        Me.c20.Name = "c20"
        Me.c20.Size = New System.Drawing.Size(60, 60)
        Me.c20.TabIndex = 312
        Me.c20.TabStop = False
        '
        'c19
        '
        Me.c19.BackColor = System.Drawing.Color.Transparent
        Me.c19.Location = New System.Drawing.Point(393, 397)
        Me.c19.Name = "c19"
        Me.c19.Size = New System.Drawing.Size(60, 60)
        Me.c19.TabIndex = 311
        Me.c19.TabStop = False
        '
        'g6
        '
        Me.g6.BackColor = System.Drawing.Color.Transparent
        Me.g6.Location = New System.Drawing.Point(314, 270)
        Me.g6.Name = "g6"
        Me.g6.Size = New System.Drawing.Size(60, 60)
        Me.g6.TabIndex = 322
        Me.g6.TabStop = False
        '
        'g5
        '
        Me.g5.BackColor = System.Drawing.Color.Transparent
        Me.g5.Location = New System.Drawing.Point(256, 270)
        Me.g5.Name = "g5"
        Me.g5.Size = New System.Drawing.Size(60, 60)
        Me.g5.TabIndex = 321
        Me.g5.TabStop = False
        '
        'g4
        '
        Me.g4.BackColor = System.Drawing.Color.Transparent
        Me.g4.Location = New System.Drawing.Point(196, 270)
        Me.g4.Name = "g4"
        Me.g4.Size = New System.Drawing.Size(60, 60)
        Me.g4.TabIndex = 320
        Me.g4.TabStop = False
        '
        'g3
        '
        Me.g3.BackColor = System.Drawing.Color.Transparent
        Me.g3.Location = New System.Drawing.Point(137, 270)
        Me.g3.Name = "g3"
        Me.g3.Size = New System.Drawing.Size(60, 60)
        Me.g3.TabIndex = 319
        Me.g3.TabStop = False
        '
        'g2
        '
        Me.g2.BackColor = System.Drawing.Color.Transparent
        Me.g2.Location = New System.Drawing.Point(78, 270)
        Me.g2.Name = "g2"
        Me.g2.Size = New System.Drawing.Size(60, 60)
        Me.g2.TabIndex = 318
        Me.g2.TabStop = False
        '
        'g1
        '
        Me.g1.BackColor = System.Drawing.Color.Transparent
        Me.g1.Location = New System.Drawing.Point(19, 270)
        Me.g1.Name = "g1"
        Me.g1.Size = New System.Drawing.Size(60, 60)
        Me.g1.TabIndex = 317
        Me.g1.TabStop = False
        '
        'r6
        '
        Me.r6.BackColor = System.Drawing.Color.Transparent
        Me.r6.Location = New System.Drawing.Point(689, 270)
        Me.r6.Name = "r6"
        Me.r6.Size = New System.Drawing.Size(60, 60)
        Me.r6.TabIndex = 328
        Me.r6.TabStop = False
        '
        'r5
        '
        Me.r5.BackColor = System.Drawing.Color.Transparent
        Me.r5.Location = New System.Drawing.Point(630, 270)
        Me.r5.Name = "r5"
        Me.r5.Size = New System.Drawing.Size(60, 60)
        Me.r5.TabIndex = 327
        Me.r5.TabStop = False
        '
        'r4
        '
        Me.r4.BackColor = System.Drawing.Color.Transparent
        Me.r4.Location = New System.Drawing.Point(570, 270)
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(60, 60)
        Me.r4.TabIndex = 326
        Me.r4.TabStop = False
        '
        'r3
        '
        Me.r3.BackColor = System.Drawing.Color.Transparent
        Me.r3.Location = New System.Drawing.Point(511, 270)
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(60, 60)
        Me.r3.TabIndex = 325
        Me.r3.TabStop = False
        '
        'r2
        '
        Me.r2.BackColor = System.Drawing.Color.Transparent
        Me.r2.Location = New System.Drawing.Point(452, 270)
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(60, 60)
        Me.r2.TabIndex = 324
        Me.r2.TabStop = False
        '
        'r1
        '
        Me.r1.BackColor = System.Drawing.Color.Transparent
        Me.r1.Location = New System.Drawing.Point(393, 270)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(60, 60)
        Me.r1.TabIndex = 323
        Me.r1.TabStop = False
        '
        'pb_cast
        '
        Me.pb_cast.Image = CType(resources.GetObject("pb_cast.Image"), System.Drawing.Image)
        Me.pb_cast.Location = New System.Drawing.Point(809, 520)
        Me.pb_cast.Name = "pb_cast"
        Me.pb_cast.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast.TabIndex = 329
        Me.pb_cast.TabStop = False
        '
        'Die3
        '
        Me.Die3.BackColor = System.Drawing.Color.Transparent
        Me.Die3.Image = CType(resources.GetObject("Die3.Image"), System.Drawing.Image)
        Me.Die3.Location = New System.Drawing.Point(929, 465)
        Me.Die3.Name = "Die3"
        Me.Die3.Size = New System.Drawing.Size(40, 40)
        Me.Die3.TabIndex = 330
        Me.Die3.TabStop = False
        Me.Die3.Tag = "3"
        '
        'lst_log
        '
        Me.lst_log.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.lst_log.FormattingEnabled = True
        Me.lst_log.HorizontalScrollbar = True
        Me.lst_log.Location = New System.Drawing.Point(755, 181)
        Me.lst_log.Name = "lst_log"
        Me.lst_log.Size = New System.Drawing.Size(264, 186)
        Me.lst_log.TabIndex = 332
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(756, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 13)
        Me.Label1.TabIndex = 413
        Me.Label1.Text = "Game Info (Most recent on Top)"
        '
        'btn_clear
        '
        Me.btn_clear.Location = New System.Drawing.Point(995, 165)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(24, 9)
        Me.btn_clear.TabIndex = 414
        Me.ToolTip1.SetToolTip(Me.btn_clear, "Clear Game Info")
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'pb_new_game
        '
        Me.pb_new_game.BackColor = System.Drawing.Color.Transparent
        Me.pb_new_game.Image = CType(resources.GetObject("pb_new_game.Image"), System.Drawing.Image)
        Me.pb_new_game.Location = New System.Drawing.Point(873, 51)
        Me.pb_new_game.Name = "pb_new_game"
        Me.pb_new_game.Size = New System.Drawing.Size(32, 33)
        Me.pb_new_game.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game.TabIndex = 415
        Me.pb_new_game.TabStop = False
        '
        'park
        '
        Me.park.BackColor = System.Drawing.Color.Transparent
        Me.park.Location = New System.Drawing.Point(19, 498)
        Me.park.Name = "park"
        Me.park.Size = New System.Drawing.Size(60, 60)
        Me.park.TabIndex = 416
        Me.park.TabStop = False
        Me.park.Visible = False
        '
        'focus_kader
        '
        Me.focus_kader.BackColor = System.Drawing.Color.Transparent
        Me.focus_kader.Image = CType(resources.GetObject("focus_kader.Image"), System.Drawing.Image)
        Me.focus_kader.Location = New System.Drawing.Point(57, 486)
        Me.focus_kader.Name = "focus_kader"
        Me.focus_kader.Size = New System.Drawing.Size(60, 60)
        Me.focus_kader.TabIndex = 417
        Me.focus_kader.TabStop = False
        Me.focus_kader.Visible = False
        '
        'vink
        '
        Me.vink.BackColor = System.Drawing.Color.Transparent
        Me.vink.Image = CType(resources.GetObject("vink.Image"), System.Drawing.Image)
        Me.vink.Location = New System.Drawing.Point(33, 477)
        Me.vink.Name = "vink"
        Me.vink.Size = New System.Drawing.Size(60, 60)
        Me.vink.TabIndex = 418
        Me.vink.TabStop = False
        Me.vink.Visible = False
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'dice_kader_park
        '
        Me.dice_kader_park.BackColor = System.Drawing.Color.Transparent
        Me.dice_kader_park.Location = New System.Drawing.Point(755, 465)
        Me.dice_kader_park.Name = "dice_kader_park"
        Me.dice_kader_park.Size = New System.Drawing.Size(40, 40)
        Me.dice_kader_park.TabIndex = 419
        Me.dice_kader_park.TabStop = False
        Me.dice_kader_park.Tag = "4"
        Me.dice_kader_park.Visible = False
        '
        'dice_marker_1
        '
        Me.dice_marker_1.BackColor = System.Drawing.Color.Transparent
        Me.dice_marker_1.Image = CType(resources.GetObject("dice_marker_1.Image"), System.Drawing.Image)
        Me.dice_marker_1.Location = New System.Drawing.Point(755, 465)
        Me.dice_marker_1.Name = "dice_marker_1"
        Me.dice_marker_1.Size = New System.Drawing.Size(40, 40)
        Me.dice_marker_1.TabIndex = 420
        Me.dice_marker_1.TabStop = False
        Me.dice_marker_1.Tag = "4"
        Me.dice_marker_1.Visible = False
        '
        'dice_marker_3
        '
        Me.dice_marker_3.BackColor = System.Drawing.Color.Transparent
        Me.dice_marker_3.Image = CType(resources.GetObject("dice_marker_3.Image"), System.Drawing.Image)
        Me.dice_marker_3.Location = New System.Drawing.Point(755, 465)
        Me.dice_marker_3.Name = "dice_marker_3"
        Me.dice_marker_3.Size = New System.Drawing.Size(40, 40)
        Me.dice_marker_3.TabIndex = 421
        Me.dice_marker_3.TabStop = False
        Me.dice_marker_3.Tag = "4"
        Me.dice_marker_3.Visible = False
        '
        'dice_marker_2
        '
        Me.dice_marker_2.BackColor = System.Drawing.Color.Transparent
        Me.dice_marker_2.Image = CType(resources.GetObject("dice_marker_2.Image"), System.Drawing.Image)
        Me.dice_marker_2.Location = New System.Drawing.Point(755, 465)
        Me.dice_marker_2.Name = "dice_marker_2"
        Me.dice_marker_2.Size = New System.Drawing.Size(40, 40)
        Me.dice_marker_2.TabIndex = 422
        Me.dice_marker_2.TabStop = False
        Me.dice_marker_2.Tag = "4"
        Me.dice_marker_2.Visible = False
        '
        'pb_temp
        '
        Me.pb_temp.BackColor = System.Drawing.Color.Transparent
        Me.pb_temp.Location = New System.Drawing.Point(668, 492)
        Me.pb_temp.Name = "pb_temp"
        Me.pb_temp.Size = New System.Drawing.Size(60, 60)
        Me.pb_temp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_temp.TabIndex = 552
        Me.pb_temp.TabStop = False
        Me.pb_temp.Visible = False
        '
        'highlight
        '
        Me.highlight.BackColor = System.Drawing.Color.Transparent
        Me.highlight.Image = CType(resources.GetObject("highlight.Image"), System.Drawing.Image)
        Me.highlight.Location = New System.Drawing.Point(668, 486)
        Me.highlight.Name = "highlight"
        Me.highlight.Size = New System.Drawing.Size(60, 60)
        Me.highlight.TabIndex = 553
        Me.highlight.TabStop = False
        Me.highlight.Visible = False
        '
        'move_options
        '
        Me.move_options.BackColor = System.Drawing.Color.Transparent
        Me.move_options.Enabled = False
        Me.move_options.Image = CType(resources.GetObject("move_options.Image"), System.Drawing.Image)
        Me.move_options.Location = New System.Drawing.Point(300, 520)
        Me.move_options.Name = "move_options"
        Me.move_options.Size = New System.Drawing.Size(200, 26)
        Me.move_options.TabIndex = 554
        Me.move_options.TabStop = False
        '
        'StopGame
        '
        Me.StopGame.Enabled = False
        Me.StopGame.Name = "StopGame"
        Me.StopGame.Size = New System.Drawing.Size(179, 22)
        Me.StopGame.Text = "Stop Currrent Game"
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1026, 602)
        Me.Controls.Add(Me.move_options)
        Me.Controls.Add(Me.highlight)
        Me.Controls.Add(Me.pb_temp)
        Me.Controls.Add(Me.dice_marker_2)
        Me.Controls.Add(Me.dice_marker_3)
        Me.Controls.Add(Me.dice_marker_1)
        Me.Controls.Add(Me.dice_kader_park)
        Me.Controls.Add(Me.vink)
        Me.Controls.Add(Me.focus_kader)
        Me.Controls.Add(Me.park)
        Me.Controls.Add(Me.pb_new_game)
        Me.Controls.Add(Me.btn_clear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lst_log)
        Me.Controls.Add(Me.Die3)
        Me.Controls.Add(Me.pb_cast)
        Me.Controls.Add(Me.r6)
        Me.Controls.Add(Me.r5)
        Me.Controls.Add(Me.r4)
        Me.Controls.Add(Me.r3)
        Me.Controls.Add(Me.r2)
        Me.Controls.Add(Me.r1)
        Me.Controls.Add(Me.g6)
        Me.Controls.Add(Me.g5)
        Me.Controls.Add(Me.g4)
        Me.Controls.Add(Me.g3)
        Me.Controls.Add(Me.g2)
        Me.Controls.Add(Me.g1)
        Me.Controls.Add(Me.c24)
        Me.Controls.Add(Me.c23)
        Me.Controls.Add(Me.c22)
        Me.Controls.Add(Me.c21)
        Me.Controls.Add(Me.c20)
        Me.Controls.Add(Me.c19)
        Me.Controls.Add(Me.c18)
        Me.Controls.Add(Me.c17)
        Me.Controls.Add(Me.c16)
        Me.Controls.Add(Me.c15)
        Me.Controls.Add(Me.c14)
        Me.Controls.Add(Me.c13)
        Me.Controls.Add(Me.c7)
        Me.Controls.Add(Me.c8)
        Me.Controls.Add(Me.c9)
        Me.Controls.Add(Me.c10)
        Me.Controls.Add(Me.c11)
        Me.Controls.Add(Me.c12)
        Me.Controls.Add(Me.c1)
        Me.Controls.Add(Me.c2)
        Me.Controls.Add(Me.c3)
        Me.Controls.Add(Me.c4)
        Me.Controls.Add(Me.c5)
        Me.Controls.Add(Me.c6)
        Me.Controls.Add(Me.Start_Green)
        Me.Controls.Add(Me.park_red)
        Me.Controls.Add(Me.pb_crown)
        Me.Controls.Add(Me.Die2)
        Me.Controls.Add(Me.txt_info)
        Me.Controls.Add(Me.pctCurrPlayer)
        Me.Controls.Add(Me.Die1)
        Me.Controls.Add(Me.park_green)
        Me.Controls.Add(Me.Start_Red)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ludus Duodecim Scripta"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.lbl_status.ResumeLayout(False)
        Me.lbl_status.PerformLayout()
        CType(Me.Start_Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.park_green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_crown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCurrPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.park_red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Start_Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.g1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.park, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_kader_park, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_marker_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_marker_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_marker_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.highlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.move_options, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
