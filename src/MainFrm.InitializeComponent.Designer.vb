Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopGame = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveCurrentGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreviousGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveSavedGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameRulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutProfessorIrvingFinkelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfessorFinkelsSurakartaGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutSurakartaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pb_C1 = New System.Windows.Forms.PictureBox()
        Me.pb_A3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside9 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside6 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside7 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside8 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Outside3 = New System.Windows.Forms.PictureBox()
        Me.pb_temp = New System.Windows.Forms.PictureBox()
        Me.pb_A6 = New System.Windows.Forms.PictureBox()
        Me.pb_A5 = New System.Windows.Forms.PictureBox()
        Me.pb_A4 = New System.Windows.Forms.PictureBox()
        Me.pb_A2 = New System.Windows.Forms.PictureBox()
        Me.pb_A1 = New System.Windows.Forms.PictureBox()
        Me.pb_B1 = New System.Windows.Forms.PictureBox()
        Me.pb_B2 = New System.Windows.Forms.PictureBox()
        Me.pb_B4 = New System.Windows.Forms.PictureBox()
        Me.pb_B5 = New System.Windows.Forms.PictureBox()
        Me.pb_B6 = New System.Windows.Forms.PictureBox()
        Me.pb_B3 = New System.Windows.Forms.PictureBox()
        Me.pb_C2 = New System.Windows.Forms.PictureBox()
        Me.pb_C4 = New System.Windows.Forms.PictureBox()
        Me.pb_C5 = New System.Windows.Forms.PictureBox()
        Me.pb_C6 = New System.Windows.Forms.PictureBox()
        Me.pb_C3 = New System.Windows.Forms.PictureBox()
        Me.pb_D1 = New System.Windows.Forms.PictureBox()
        Me.pb_D2 = New System.Windows.Forms.PictureBox()
        Me.pb_D4 = New System.Windows.Forms.PictureBox()
        Me.pb_D5 = New System.Windows.Forms.PictureBox()
        Me.pb_D6 = New System.Windows.Forms.PictureBox()
        Me.pb_D3 = New System.Windows.Forms.PictureBox()
        Me.pb_E1 = New System.Windows.Forms.PictureBox()
        Me.pb_E2 = New System.Windows.Forms.PictureBox()
        Me.pb_E4 = New System.Windows.Forms.PictureBox()
        Me.pb_E5 = New System.Windows.Forms.PictureBox()
        Me.pb_E6 = New System.Windows.Forms.PictureBox()
        Me.pb_E3 = New System.Windows.Forms.PictureBox()
        Me.pb_F1 = New System.Windows.Forms.PictureBox()
        Me.pb_F2 = New System.Windows.Forms.PictureBox()
        Me.pb_F4 = New System.Windows.Forms.PictureBox()
        Me.pb_F5 = New System.Windows.Forms.PictureBox()
        Me.pb_F6 = New System.Windows.Forms.PictureBox()
        Me.pb_F3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Inside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Inside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Inside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Inside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Upper_Inside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside8 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside7 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside6 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Outside9 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Inside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Inside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Inside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Inside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Left_Lower_Inside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside8 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside7 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside6 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Outside9 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Inside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Inside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Inside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Inside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Lower_Inside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Inside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Inside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Inside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Inside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Inside4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pctCurrPlayer = New System.Windows.Forms.PictureBox()
        Me.WasteBin = New System.Windows.Forms.PictureBox()
        Me.undo = New System.Windows.Forms.PictureBox()
        Me.draw = New System.Windows.Forms.PictureBox()
        Me.yield = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pb_yield = New System.Windows.Forms.PictureBox()
        Me.txt_info = New System.Windows.Forms.TextBox()
        Me.new_game = New System.Windows.Forms.PictureBox()
        Me.green_moves = New System.Windows.Forms.TextBox()
        Me.yellow_moves = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.focus_kader = New System.Windows.Forms.PictureBox()
        Me.crown = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside3 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside2 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside1 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside8 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside7 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside6 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside5 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside4 = New System.Windows.Forms.PictureBox()
        Me.Lobe_Right_Upper_Outside9 = New System.Windows.Forms.PictureBox()
        Me.pb_park = New System.Windows.Forms.PictureBox()
        Me.chk_hint = New System.Windows.Forms.CheckBox()
        Me.move_options = New System.Windows.Forms.PictureBox()
        Me.autoplay = New System.Windows.Forms.PictureBox()
        Me.MenuStrip.SuspendLayout()
        CType(Me.pb_C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Outside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Inside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Inside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Inside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Inside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Upper_Inside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Outside9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Inside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Inside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Inside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Inside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Left_Lower_Inside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Outside9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Inside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Inside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Inside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Inside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Lower_Inside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Inside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Inside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Inside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Inside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Inside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCurrPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WasteBin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.undo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.draw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.new_game, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.crown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lobe_Right_Upper_Outside9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_park, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.move_options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1031, 24)
        Me.MenuStrip.TabIndex = 96
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.StopGame, Me.ToolStripSeparator2, Me.SaveCurrentGameToolStripMenuItem, Me.LoadPreviousGameToolStripMenuItem, Me.RemoveSavedGameToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitGameToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game ..."
        '
        'StopGame
        '
        Me.StopGame.Enabled = False
        Me.StopGame.Name = "StopGame"
        Me.StopGame.Size = New System.Drawing.Size(197, 22)
        Me.StopGame.Text = "Stop Currrent Game"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        'SaveCurrentGameToolStripMenuItem
        '
        Me.SaveCurrentGameToolStripMenuItem.Name = "SaveCurrentGameToolStripMenuItem"
        Me.SaveCurrentGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SaveCurrentGameToolStripMenuItem.Text = "Save Current Game ..."
        '
        'LoadPreviousGameToolStripMenuItem
        '
        Me.LoadPreviousGameToolStripMenuItem.Name = "LoadPreviousGameToolStripMenuItem"
        Me.LoadPreviousGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.LoadPreviousGameToolStripMenuItem.Text = "Load Previous Game ..."
        '
        'RemoveSavedGameToolStripMenuItem
        '
        Me.RemoveSavedGameToolStripMenuItem.Name = "RemoveSavedGameToolStripMenuItem"
        Me.RemoveSavedGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.RemoveSavedGameToolStripMenuItem.Text = "Remove Saved Game ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(194, 6)
        '
        'ExitGameToolStripMenuItem
        '
        Me.ExitGameToolStripMenuItem.Name = "ExitGameToolStripMenuItem"
        Me.ExitGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ExitGameToolStripMenuItem.Text = "Exit Game"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameRulesToolStripMenuItem, Me.AboutProfessorIrvingFinkelToolStripMenuItem, Me.ProfessorFinkelsSurakartaGameToolStripMenuItem, Me.AboutSurakartaToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'GameRulesToolStripMenuItem
        '
        Me.GameRulesToolStripMenuItem.Name = "GameRulesToolStripMenuItem"
        Me.GameRulesToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.GameRulesToolStripMenuItem.Text = "Game Rules ..."
        '
        'AboutProfessorIrvingFinkelToolStripMenuItem
        '
        Me.AboutProfessorIrvingFinkelToolStripMenuItem.Name = "AboutProfessorIrvingFinkelToolStripMenuItem"
        Me.AboutProfessorIrvingFinkelToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.AboutProfessorIrvingFinkelToolStripMenuItem.Text = "About Professor Irving Finkel ..."
        '
        'ProfessorFinkelsSurakartaGameToolStripMenuItem
        '
        Me.ProfessorFinkelsSurakartaGameToolStripMenuItem.Name = "ProfessorFinkelsSurakartaGameToolStripMenuItem"
        Me.ProfessorFinkelsSurakartaGameToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.ProfessorFinkelsSurakartaGameToolStripMenuItem.Text = "Professor Finkel's Surakarta Game (PDF) ..."
        '
        'AboutSurakartaToolStripMenuItem
        '
        Me.AboutSurakartaToolStripMenuItem.Name = "AboutSurakartaToolStripMenuItem"
        Me.AboutSurakartaToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.AboutSurakartaToolStripMenuItem.Text = "About Surakarta ..."
        '
        'pb_C1
        '
        Me.pb_C1.BackColor = System.Drawing.Color.Transparent
        Me.pb_C1.Location = New System.Drawing.Point(134, 281)
        Me.pb_C1.Name = "pb_C1"
        Me.pb_C1.Size = New System.Drawing.Size(50, 50)
        Me.pb_C1.TabIndex = 97
        Me.pb_C1.TabStop = False
        '
        'pb_A3
        '
        Me.pb_A3.BackColor = System.Drawing.Color.Transparent
        Me.pb_A3.Image = CType(resources.GetObject("pb_A3.Image"), System.Drawing.Image)
        Me.pb_A3.Location = New System.Drawing.Point(255, 159)
        Me.pb_A3.Name = "pb_A3"
        Me.pb_A3.Size = New System.Drawing.Size(50, 50)
        Me.pb_A3.TabIndex = 98
        Me.pb_A3.TabStop = False
        '
        'Lobe_Left_Upper_Outside9
        '
        Me.Lobe_Left_Upper_Outside9.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside9.Location = New System.Drawing.Point(243, 109)
        Me.Lobe_Left_Upper_Outside9.Name = "Lobe_Left_Upper_Outside9"
        Me.Lobe_Left_Upper_Outside9.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside9.TabIndex = 99
        Me.Lobe_Left_Upper_Outside9.TabStop = False
        '
        'Lobe_Left_Upper_Outside4
        '
        Me.Lobe_Left_Upper_Outside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside4.Location = New System.Drawing.Point(22, 113)
        Me.Lobe_Left_Upper_Outside4.Name = "Lobe_Left_Upper_Outside4"
        Me.Lobe_Left_Upper_Outside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside4.TabIndex = 100
        Me.Lobe_Left_Upper_Outside4.TabStop = False
        '
        'Lobe_Left_Upper_Outside5
        '
        Me.Lobe_Left_Upper_Outside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside5.Location = New System.Drawing.Point(53, 65)
        Me.Lobe_Left_Upper_Outside5.Name = "Lobe_Left_Upper_Outside5"
        Me.Lobe_Left_Upper_Outside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside5.TabIndex = 101
        Me.Lobe_Left_Upper_Outside5.TabStop = False
        '
        'Lobe_Left_Upper_Outside6
        '
        Me.Lobe_Left_Upper_Outside6.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside6.Location = New System.Drawing.Point(104, 38)
        Me.Lobe_Left_Upper_Outside6.Name = "Lobe_Left_Upper_Outside6"
        Me.Lobe_Left_Upper_Outside6.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside6.TabIndex = 102
        Me.Lobe_Left_Upper_Outside6.TabStop = False
        '
        'Lobe_Left_Upper_Outside7
        '
        Me.Lobe_Left_Upper_Outside7.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside7.Location = New System.Drawing.Point(158, 38)
        Me.Lobe_Left_Upper_Outside7.Name = "Lobe_Left_Upper_Outside7"
        Me.Lobe_Left_Upper_Outside7.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside7.TabIndex = 103
        Me.Lobe_Left_Upper_Outside7.TabStop = False
        '
        'Lobe_Left_Upper_Outside8
        '
        Me.Lobe_Left_Upper_Outside8.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside8.Location = New System.Drawing.Point(213, 60)
        Me.Lobe_Left_Upper_Outside8.Name = "Lobe_Left_Upper_Outside8"
        Me.Lobe_Left_Upper_Outside8.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside8.TabIndex = 104
        Me.Lobe_Left_Upper_Outside8.TabStop = False
        '
        'Lobe_Left_Upper_Outside1
        '
        Me.Lobe_Left_Upper_Outside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside1.Location = New System.Drawing.Point(78, 270)
        Me.Lobe_Left_Upper_Outside1.Name = "Lobe_Left_Upper_Outside1"
        Me.Lobe_Left_Upper_Outside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside1.TabIndex = 105
        Me.Lobe_Left_Upper_Outside1.TabStop = False
        '
        'Lobe_Left_Upper_Outside2
        '
        Me.Lobe_Left_Upper_Outside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside2.Location = New System.Drawing.Point(31, 222)
        Me.Lobe_Left_Upper_Outside2.Name = "Lobe_Left_Upper_Outside2"
        Me.Lobe_Left_Upper_Outside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside2.TabIndex = 106
        Me.Lobe_Left_Upper_Outside2.TabStop = False
        '
        'Lobe_Left_Upper_Outside3
        '
        Me.Lobe_Left_Upper_Outside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Outside3.Location = New System.Drawing.Point(12, 166)
        Me.Lobe_Left_Upper_Outside3.Name = "Lobe_Left_Upper_Outside3"
        Me.Lobe_Left_Upper_Outside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Outside3.TabIndex = 107
        Me.Lobe_Left_Upper_Outside3.TabStop = False
        '
        'pb_temp
        '
        Me.pb_temp.BackColor = System.Drawing.Color.Transparent
        Me.pb_temp.Location = New System.Drawing.Point(647, 65)
        Me.pb_temp.Name = "pb_temp"
        Me.pb_temp.Size = New System.Drawing.Size(50, 50)
        Me.pb_temp.TabIndex = 109
        Me.pb_temp.TabStop = False
        Me.pb_temp.Visible = False
        '
        'pb_A6
        '
        Me.pb_A6.BackColor = System.Drawing.Color.Transparent
        Me.pb_A6.Image = CType(resources.GetObject("pb_A6.Image"), System.Drawing.Image)
        Me.pb_A6.Location = New System.Drawing.Point(439, 156)
        Me.pb_A6.Name = "pb_A6"
        Me.pb_A6.Size = New System.Drawing.Size(50, 50)
        Me.pb_A6.TabIndex = 110
        Me.pb_A6.TabStop = False
        '
        'pb_A5
        '
        Me.pb_A5.BackColor = System.Drawing.Color.Transparent
        Me.pb_A5.Image = CType(resources.GetObject("pb_A5.Image"), System.Drawing.Image)
        Me.pb_A5.Location = New System.Drawing.Point(377, 159)
        Me.pb_A5.Name = "pb_A5"
        Me.pb_A5.Size = New System.Drawing.Size(50, 50)
        Me.pb_A5.TabIndex = 111
        Me.pb_A5.TabStop = False
        '
        'pb_A4
        '
        Me.pb_A4.BackColor = System.Drawing.Color.Transparent
        Me.pb_A4.Image = CType(resources.GetObject("pb_A4.Image"), System.Drawing.Image)
        Me.pb_A4.Location = New System.Drawing.Point(317, 159)
        Me.pb_A4.Name = "pb_A4"
        Me.pb_A4.Size = New System.Drawing.Size(50, 50)
        Me.pb_A4.TabIndex = 112
        Me.pb_A4.TabStop = False
        '
        'pb_A2
        '
        Me.pb_A2.BackColor = System.Drawing.Color.Transparent
        Me.pb_A2.Image = CType(resources.GetObject("pb_A2.Image"), System.Drawing.Image)
        Me.pb_A2.Location = New System.Drawing.Point(195, 159)
        Me.pb_A2.Name = "pb_A2"
        Me.pb_A2.Size = New System.Drawing.Size(50, 50)
        Me.pb_A2.TabIndex = 113
        Me.pb_A2.TabStop = False
        '
        'pb_A1
        '
        Me.pb_A1.BackColor = System.Drawing.Color.Transparent
        Me.pb_A1.Image = CType(resources.GetObject("pb_A1.Image"), System.Drawing.Image)
        Me.pb_A1.Location = New System.Drawing.Point(134, 159)
        Me.pb_A1.Name = "pb_A1"
        Me.pb_A1.Size = New System.Drawing.Size(50, 50)
        Me.pb_A1.TabIndex = 114
        Me.pb_A1.TabStop = False
        '
        'pb_B1
        '
        Me.pb_B1.BackColor = System.Drawing.Color.Transparent
        Me.pb_B1.Image = CType(resources.GetObject("pb_B1.Image"), System.Drawing.Image)
        Me.pb_B1.Location = New System.Drawing.Point(134, 220)
        Me.pb_B1.Name = "pb_B1"
        Me.pb_B1.Size = New System.Drawing.Size(50, 50)
        Me.pb_B1.TabIndex = 120
        Me.pb_B1.TabStop = False
        '
        'pb_B2
        '
        Me.pb_B2.BackColor = System.Drawing.Color.Transparent
        Me.pb_B2.Image = CType(resources.GetObject("pb_B2.Image"), System.Drawing.Image)
        Me.pb_B2.Location = New System.Drawing.Point(195, 220)
        Me.pb_B2.Name = "pb_B2"
        Me.pb_B2.Size = New System.Drawing.Size(50, 50)
        Me.pb_B2.TabIndex = 119
        Me.pb_B2.TabStop = False
        '
        'pb_B4
        '
        Me.pb_B4.BackColor = System.Drawing.Color.Transparent
        Me.pb_B4.Image = CType(resources.GetObject("pb_B4.Image"), System.Drawing.Image)
        Me.pb_B4.Location = New System.Drawing.Point(317, 220)
        Me.pb_B4.Name = "pb_B4"
        Me.pb_B4.Size = New System.Drawing.Size(50, 50)
        Me.pb_B4.TabIndex = 118
        Me.pb_B4.TabStop = False
        '
        'pb_B5
        '
        Me.pb_B5.BackColor = System.Drawing.Color.Transparent
        Me.pb_B5.Image = CType(resources.GetObject("pb_B5.Image"), System.Drawing.Image)
        Me.pb_B5.Location = New System.Drawing.Point(377, 220)
        Me.pb_B5.Name = "pb_B5"
        Me.pb_B5.Size = New System.Drawing.Size(50, 50)
        Me.pb_B5.TabIndex = 117
        Me.pb_B5.TabStop = False
        '
        'pb_B6
        '
        Me.pb_B6.BackColor = System.Drawing.Color.Transparent
        Me.pb_B6.Image = CType(resources.GetObject("pb_B6.Image"), System.Drawing.Image)
        Me.pb_B6.Location = New System.Drawing.Point(439, 220)
        Me.pb_B6.Name = "pb_B6"
        Me.pb_B6.Size = New System.Drawing.Size(50, 50)
        Me.pb_B6.TabIndex = 116
        Me.pb_B6.TabStop = False
        '
        'pb_B3
        '
        Me.pb_B3.BackColor = System.Drawing.Color.Transparent
        Me.pb_B3.Image = CType(resources.GetObject("pb_B3.Image"), System.Drawing.Image)
        Me.pb_B3.Location = New System.Drawing.Point(255, 220)
        Me.pb_B3.Name = "pb_B3"
        Me.pb_B3.Size = New System.Drawing.Size(50, 50)
        Me.pb_B3.TabIndex = 115
        Me.pb_B3.TabStop = False
        '
        'pb_C2
        '
        Me.pb_C2.BackColor = System.Drawing.Color.Transparent
        Me.pb_C2.Location = New System.Drawing.Point(195, 281)
        Me.pb_C2.Name = "pb_C2"
        Me.pb_C2.Size = New System.Drawing.Size(50, 50)
        Me.pb_C2.TabIndex = 125
        Me.pb_C2.TabStop = False
        '
        'pb_C4
        '
        Me.pb_C4.BackColor = System.Drawing.Color.Transparent
        Me.pb_C4.Location = New System.Drawing.Point(317, 281)
        Me.pb_C4.Name = "pb_C4"
        Me.pb_C4.Size = New System.Drawing.Size(50, 50)
        Me.pb_C4.TabIndex = 124
        Me.pb_C4.TabStop = False
        '
        'pb_C5
        '
        Me.pb_C5.BackColor = System.Drawing.Color.Transparent
        Me.pb_C5.Location = New System.Drawing.Point(377, 281)
        Me.pb_C5.Name = "pb_C5"
        Me.pb_C5.Size = New System.Drawing.Size(50, 50)
        Me.pb_C5.TabIndex = 123
        Me.pb_C5.TabStop = False
        '
        'pb_C6
        '
        Me.pb_C6.BackColor = System.Drawing.Color.Transparent
        Me.pb_C6.Location = New System.Drawing.Point(439, 281)
        Me.pb_C6.Name = "pb_C6"
        Me.pb_C6.Size = New System.Drawing.Size(50, 50)
        Me.pb_C6.TabIndex = 122
        Me.pb_C6.TabStop = False
        '
        'pb_C3
        '
        Me.pb_C3.BackColor = System.Drawing.Color.Transparent
        Me.pb_C3.Location = New System.Drawing.Point(255, 281)
        Me.pb_C3.Name = "pb_C3"
        Me.pb_C3.Size = New System.Drawing.Size(50, 50)
        Me.pb_C3.TabIndex = 121
        Me.pb_C3.TabStop = False
        '
        'pb_D1
        '
        Me.pb_D1.BackColor = System.Drawing.Color.Transparent
        Me.pb_D1.Location = New System.Drawing.Point(134, 342)
        Me.pb_D1.Name = "pb_D1"
        Me.pb_D1.Size = New System.Drawing.Size(50, 50)
        Me.pb_D1.TabIndex = 131
        Me.pb_D1.TabStop = False
        '
        'pb_D2
        '
        Me.pb_D2.BackColor = System.Drawing.Color.Transparent
        Me.pb_D2.Location = New System.Drawing.Point(195, 342)
        Me.pb_D2.Name = "pb_D2"
        Me.pb_D2.Size = New System.Drawing.Size(50, 50)
        Me.pb_D2.TabIndex = 130
        Me.pb_D2.TabStop = False
        '
        'pb_D4
        '
        Me.pb_D4.BackColor = System.Drawing.Color.Transparent
        Me.pb_D4.Location = New System.Drawing.Point(317, 342)
        Me.pb_D4.Name = "pb_D4"
        Me.pb_D4.Size = New System.Drawing.Size(50, 50)
        Me.pb_D4.TabIndex = 129
        Me.pb_D4.TabStop = False
        '
        'pb_D5
        '
        Me.pb_D5.BackColor = System.Drawing.Color.Transparent
        Me.pb_D5.Location = New System.Drawing.Point(377, 342)
        Me.pb_D5.Name = "pb_D5"
        Me.pb_D5.Size = New System.Drawing.Size(50, 50)
        Me.pb_D5.TabIndex = 128
        Me.pb_D5.TabStop = False
        '
        'pb_D6
        '
        Me.pb_D6.BackColor = System.Drawing.Color.Transparent
        Me.pb_D6.Location = New System.Drawing.Point(439, 342)
        Me.pb_D6.Name = "pb_D6"
        Me.pb_D6.Size = New System.Drawing.Size(50, 50)
        Me.pb_D6.TabIndex = 127
        Me.pb_D6.TabStop = False
        '
        'pb_D3
        '
        Me.pb_D3.BackColor = System.Drawing.Color.Transparent
        Me.pb_D3.Location = New System.Drawing.Point(255, 342)
        Me.pb_D3.Name = "pb_D3"
        Me.pb_D3.Size = New System.Drawing.Size(50, 50)
        Me.pb_D3.TabIndex = 126
        Me.pb_D3.TabStop = False
        '
        'pb_E1
        '
        Me.pb_E1.BackColor = System.Drawing.Color.Transparent
        Me.pb_E1.Image = CType(resources.GetObject("pb_E1.Image"), System.Drawing.Image)
        Me.pb_E1.Location = New System.Drawing.Point(134, 403)
        Me.pb_E1.Name = "pb_E1"
        Me.pb_E1.Size = New System.Drawing.Size(50, 50)
        Me.pb_E1.TabIndex = 137
        Me.pb_E1.TabStop = False
        '
        'pb_E2
        '
        Me.pb_E2.BackColor = System.Drawing.Color.Transparent
        Me.pb_E2.Image = CType(resources.GetObject("pb_E2.Image"), System.Drawing.Image)
        Me.pb_E2.Location = New System.Drawing.Point(195, 403)
        Me.pb_E2.Name = "pb_E2"
        Me.pb_E2.Size = New System.Drawing.Size(50, 50)
        Me.pb_E2.TabIndex = 136
        Me.pb_E2.TabStop = False
        '
        'pb_E4
        '
        Me.pb_E4.BackColor = System.Drawing.Color.Transparent
        Me.pb_E4.Image = CType(resources.GetObject("pb_E4.Image"), System.Drawing.Image)
        Me.pb_E4.Location = New System.Drawing.Point(317, 403)
        Me.pb_E4.Name = "pb_E4"
        Me.pb_E4.Size = New System.Drawing.Size(50, 50)
        Me.pb_E4.TabIndex = 135
        Me.pb_E4.TabStop = False
        '
        'pb_E5
        '
        Me.pb_E5.BackColor = System.Drawing.Color.Transparent
        Me.pb_E5.Image = CType(resources.GetObject("pb_E5.Image"), System.Drawing.Image)
        Me.pb_E5.Location = New System.Drawing.Point(377, 403)
        Me.pb_E5.Name = "pb_E5"
        Me.pb_E5.Size = New System.Drawing.Size(50, 50)
        Me.pb_E5.TabIndex = 134
        Me.pb_E5.TabStop = False
        '
        'pb_E6
        '
        Me.pb_E6.BackColor = System.Drawing.Color.Transparent
        Me.pb_E6.Image = CType(resources.GetObject("pb_E6.Image"), System.Drawing.Image)
        Me.pb_E6.Location = New System.Drawing.Point(439, 403)
        Me.pb_E6.Name = "pb_E6"
        Me.pb_E6.Size = New System.Drawing.Size(50, 50)
        Me.pb_E6.TabIndex = 133
        Me.pb_E6.TabStop = False
        '
        'pb_E3
        '
        Me.pb_E3.BackColor = System.Drawing.Color.Transparent
        Me.pb_E3.Image = CType(resources.GetObject("pb_E3.Image"), System.Drawing.Image)
        Me.pb_E3.Location = New System.Drawing.Point(255, 403)
        Me.pb_E3.Name = "pb_E3"
        Me.pb_E3.Size = New System.Drawing.Size(50, 50)
        Me.pb_E3.TabIndex = 132
        Me.pb_E3.TabStop = False
        '
        'pb_F1
        '
        Me.pb_F1.BackColor = System.Drawing.Color.Transparent
        Me.pb_F1.Image = CType(resources.GetObject("pb_F1.Image"), System.Drawing.Image)
        Me.pb_F1.Location = New System.Drawing.Point(134, 464)
        Me.pb_F1.Name = "pb_F1"
        Me.pb_F1.Size = New System.Drawing.Size(50, 50)
        Me.pb_F1.TabIndex = 143
        Me.pb_F1.TabStop = False
        '
        'pb_F2
        '
        Me.pb_F2.BackColor = System.Drawing.Color.Transparent
        Me.pb_F2.Image = CType(resources.GetObject("pb_F2.Image"), System.Drawing.Image)
        Me.pb_F2.Location = New System.Drawing.Point(195, 464)
        Me.pb_F2.Name = "pb_F2"
        Me.pb_F2.Size = New System.Drawing.Size(50, 50)
        Me.pb_F2.TabIndex = 142
        Me.pb_F2.TabStop = False
        '
        'pb_F4
        '
        Me.pb_F4.BackColor = System.Drawing.Color.Transparent
        Me.pb_F4.Image = CType(resources.GetObject("pb_F4.Image"), System.Drawing.Image)
        Me.pb_F4.Location = New System.Drawing.Point(317, 464)
        Me.pb_F4.Name = "pb_F4"
        Me.pb_F4.Size = New System.Drawing.Size(50, 50)
        Me.pb_F4.TabIndex = 141
        Me.pb_F4.TabStop = False
        '
        'pb_F5
        '
        Me.pb_F5.BackColor = System.Drawing.Color.Transparent
        Me.pb_F5.Image = CType(resources.GetObject("pb_F5.Image"), System.Drawing.Image)
        Me.pb_F5.Location = New System.Drawing.Point(377, 464)
        Me.pb_F5.Name = "pb_F5"
        Me.pb_F5.Size = New System.Drawing.Size(50, 50)
        Me.pb_F5.TabIndex = 140
        Me.pb_F5.TabStop = False
        '
        'pb_F6
        '
        Me.pb_F6.BackColor = System.Drawing.Color.Transparent
        Me.pb_F6.Image = CType(resources.GetObject("pb_F6.Image"), System.Drawing.Image)
        Me.pb_F6.Location = New System.Drawing.Point(439, 464)
        Me.pb_F6.Name = "pb_F6"
        Me.pb_F6.Size = New System.Drawing.Size(50, 50)
        Me.pb_F6.TabIndex = 139
        Me.pb_F6.TabStop = False
        '
        'pb_F3
        '
        Me.pb_F3.BackColor = System.Drawing.Color.Transparent
        Me.pb_F3.Image = CType(resources.GetObject("pb_F3.Image"), System.Drawing.Image)
        Me.pb_F3.Location = New System.Drawing.Point(255, 464)
        Me.pb_F3.Name = "pb_F3"
        Me.pb_F3.Size = New System.Drawing.Size(50, 50)
        Me.pb_F3.TabIndex = 138
        Me.pb_F3.TabStop = False
        '
        'Lobe_Left_Upper_Inside4
        '
        Me.Lobe_Left_Upper_Inside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Inside4.Location = New System.Drawing.Point(134, 94)
        Me.Lobe_Left_Upper_Inside4.Name = "Lobe_Left_Upper_Inside4"
        Me.Lobe_Left_Upper_Inside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Inside4.TabIndex = 144
        Me.Lobe_Left_Upper_Inside4.TabStop = False
        Me.Lobe_Left_Upper_Inside4.Tag = ""
        '
        'Lobe_Left_Upper_Inside3
        '
        Me.Lobe_Left_Upper_Inside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Inside3.Location = New System.Drawing.Point(100, 110)
        Me.Lobe_Left_Upper_Inside3.Name = "Lobe_Left_Upper_Inside3"
        Me.Lobe_Left_Upper_Inside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Inside3.TabIndex = 145
        Me.Lobe_Left_Upper_Inside3.TabStop = False
        '
        'Lobe_Left_Upper_Inside2
        '
        Me.Lobe_Left_Upper_Inside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Inside2.Location = New System.Drawing.Point(70, 149)
        Me.Lobe_Left_Upper_Inside2.Name = "Lobe_Left_Upper_Inside2"
        Me.Lobe_Left_Upper_Inside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Inside2.TabIndex = 146
        Me.Lobe_Left_Upper_Inside2.TabStop = False
        '
        'Lobe_Left_Upper_Inside1
        '
        Me.Lobe_Left_Upper_Inside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Inside1.Location = New System.Drawing.Point(81, 198)
        Me.Lobe_Left_Upper_Inside1.Name = "Lobe_Left_Upper_Inside1"
        Me.Lobe_Left_Upper_Inside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Inside1.TabIndex = 147
        Me.Lobe_Left_Upper_Inside1.TabStop = False
        '
        'Lobe_Left_Upper_Inside5
        '
        Me.Lobe_Left_Upper_Inside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Upper_Inside5.Location = New System.Drawing.Point(179, 109)
        Me.Lobe_Left_Upper_Inside5.Name = "Lobe_Left_Upper_Inside5"
        Me.Lobe_Left_Upper_Inside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Upper_Inside5.TabIndex = 148
        Me.Lobe_Left_Upper_Inside5.TabStop = False
        Me.Lobe_Left_Upper_Inside5.Tag = ""
        '
        'Lobe_Left_Lower_Outside3
        '
        Me.Lobe_Left_Lower_Outside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside3.Location = New System.Drawing.Point(139, 583)
        Me.Lobe_Left_Lower_Outside3.Name = "Lobe_Left_Lower_Outside3"
        Me.Lobe_Left_Lower_Outside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside3.TabIndex = 157
        Me.Lobe_Left_Lower_Outside3.TabStop = False
        '
        'Lobe_Left_Lower_Outside2
        '
        Me.Lobe_Left_Lower_Outside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside2.Location = New System.Drawing.Point(195, 562)
        Me.Lobe_Left_Lower_Outside2.Name = "Lobe_Left_Lower_Outside2"
        Me.Lobe_Left_Lower_Outside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside2.TabIndex = 156
        Me.Lobe_Left_Lower_Outside2.TabStop = False
        '
        'Lobe_Left_Lower_Outside1
        '
        Me.Lobe_Left_Lower_Outside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside1.Location = New System.Drawing.Point(240, 517)
        Me.Lobe_Left_Lower_Outside1.Name = "Lobe_Left_Lower_Outside1"
        Me.Lobe_Left_Lower_Outside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside1.TabIndex = 155
        Me.Lobe_Left_Lower_Outside1.TabStop = False
        '
        'Lobe_Left_Lower_Outside8
        '
        Me.Lobe_Left_Lower_Outside8.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside8.Location = New System.Drawing.Point(38, 367)
        Me.Lobe_Left_Lower_Outside8.Name = "Lobe_Left_Lower_Outside8"
        Me.Lobe_Left_Lower_Outside8.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside8.TabIndex = 154
        Me.Lobe_Left_Lower_Outside8.TabStop = False
        '
        'Lobe_Left_Lower_Outside7
        '
        Me.Lobe_Left_Lower_Outside7.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside7.Location = New System.Drawing.Point(11, 421)
        Me.Lobe_Left_Lower_Outside7.Name = "Lobe_Left_Lower_Outside7"
        Me.Lobe_Left_Lower_Outside7.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside7.TabIndex = 153
        Me.Lobe_Left_Lower_Outside7.TabStop = False
        '
        'Lobe_Left_Lower_Outside6
        '
        Me.Lobe_Left_Lower_Outside6.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside6.Location = New System.Drawing.Point(11, 478)
        Me.Lobe_Left_Lower_Outside6.Name = "Lobe_Left_Lower_Outside6"
        Me.Lobe_Left_Lower_Outside6.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside6.TabIndex = 152
        Me.Lobe_Left_Lower_Outside6.TabStop = False
        '
        'Lobe_Left_Lower_Outside5
        '
        Me.Lobe_Left_Lower_Outside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside5.Location = New System.Drawing.Point(27, 537)
        Me.Lobe_Left_Lower_Outside5.Name = "Lobe_Left_Lower_Outside5"
        Me.Lobe_Left_Lower_Outside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside5.TabIndex = 151
        Me.Lobe_Left_Lower_Outside5.TabStop = False
        '
        'Lobe_Left_Lower_Outside4
        '
        Me.Lobe_Left_Lower_Outside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside4.Location = New System.Drawing.Point(83, 579)
        Me.Lobe_Left_Lower_Outside4.Name = "Lobe_Left_Lower_Outside4"
        Me.Lobe_Left_Lower_Outside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside4.TabIndex = 150
        Me.Lobe_Left_Lower_Outside4.TabStop = False
        '
        'Lobe_Left_Lower_Outside9
        '
        Me.Lobe_Left_Lower_Outside9.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Outside9.Location = New System.Drawing.Point(83, 347)
        Me.Lobe_Left_Lower_Outside9.Name = "Lobe_Left_Lower_Outside9"
        Me.Lobe_Left_Lower_Outside9.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Outside9.TabIndex = 149
        Me.Lobe_Left_Lower_Outside9.TabStop = False
        '
        'Lobe_Left_Lower_Inside5
        '
        Me.Lobe_Left_Lower_Inside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Inside5.Location = New System.Drawing.Point(83, 416)
        Me.Lobe_Left_Lower_Inside5.Name = "Lobe_Left_Lower_Inside5"
        Me.Lobe_Left_Lower_Inside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Inside5.TabIndex = 162
        Me.Lobe_Left_Lower_Inside5.TabStop = False
        Me.Lobe_Left_Lower_Inside5.Tag = ""
        '
        'Lobe_Left_Lower_Inside1
        '
        Me.Lobe_Left_Lower_Inside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Inside1.Location = New System.Drawing.Point(179, 515)
        Me.Lobe_Left_Lower_Inside1.Name = "Lobe_Left_Lower_Inside1"
        Me.Lobe_Left_Lower_Inside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Inside1.TabIndex = 161
        Me.Lobe_Left_Lower_Inside1.TabStop = False
        '
        'Lobe_Left_Lower_Inside2
        '
        Me.Lobe_Left_Lower_Inside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Inside2.Location = New System.Drawing.Point(136, 525)
        Me.Lobe_Left_Lower_Inside2.Name = "Lobe_Left_Lower_Inside2"
        Me.Lobe_Left_Lower_Inside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Inside2.TabIndex = 160
        Me.Lobe_Left_Lower_Inside2.TabStop = False
        '
        'Lobe_Left_Lower_Inside3
        '
        Me.Lobe_Left_Lower_Inside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Inside3.Location = New System.Drawing.Point(82, 503)
        Me.Lobe_Left_Lower_Inside3.Name = "Lobe_Left_Lower_Inside3"
        Me.Lobe_Left_Lower_Inside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Inside3.TabIndex = 159
        Me.Lobe_Left_Lower_Inside3.TabStop = False
        '
        'Lobe_Left_Lower_Inside4
        '
        Me.Lobe_Left_Lower_Inside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Left_Lower_Inside4.Location = New System.Drawing.Point(70, 462)
        Me.Lobe_Left_Lower_Inside4.Name = "Lobe_Left_Lower_Inside4"
        Me.Lobe_Left_Lower_Inside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Left_Lower_Inside4.TabIndex = 158
        Me.Lobe_Left_Lower_Inside4.TabStop = False
        Me.Lobe_Left_Lower_Inside4.Tag = ""
        '
        'Lobe_Right_Lower_Outside3
        '
        Me.Lobe_Right_Lower_Outside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside3.Location = New System.Drawing.Point(562, 444)
        Me.Lobe_Right_Lower_Outside3.Name = "Lobe_Right_Lower_Outside3"
        Me.Lobe_Right_Lower_Outside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside3.TabIndex = 171
        Me.Lobe_Right_Lower_Outside3.TabStop = False
        '
        'Lobe_Right_Lower_Outside2
        '
        Me.Lobe_Right_Lower_Outside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside2.Location = New System.Drawing.Point(546, 388)
        Me.Lobe_Right_Lower_Outside2.Name = "Lobe_Right_Lower_Outside2"
        Me.Lobe_Right_Lower_Outside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside2.TabIndex = 170
        Me.Lobe_Right_Lower_Outside2.TabStop = False
        '
        'Lobe_Right_Lower_Outside1
        '
        Me.Lobe_Right_Lower_Outside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside1.Location = New System.Drawing.Point(492, 349)
        Me.Lobe_Right_Lower_Outside1.Name = "Lobe_Right_Lower_Outside1"
        Me.Lobe_Right_Lower_Outside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside1.TabIndex = 169
        Me.Lobe_Right_Lower_Outside1.TabStop = False
        '
        'Lobe_Right_Lower_Outside8
        '
        Me.Lobe_Right_Lower_Outside8.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside8.Location = New System.Drawing.Point(363, 563)
        Me.Lobe_Right_Lower_Outside8.Name = "Lobe_Right_Lower_Outside8"
        Me.Lobe_Right_Lower_Outside8.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside8.TabIndex = 168
        Me.Lobe_Right_Lower_Outside8.TabStop = False
        '
        'Lobe_Right_Lower_Outside7
        '
        Me.Lobe_Right_Lower_Outside7.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside7.Location = New System.Drawing.Point(416, 581)
        Me.Lobe_Right_Lower_Outside7.Name = "Lobe_Right_Lower_Outside7"
        Me.Lobe_Right_Lower_Outside7.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside7.TabIndex = 167
        Me.Lobe_Right_Lower_Outside7.TabStop = False
        '
        'Lobe_Right_Lower_Outside6
        '
        Me.Lobe_Right_Lower_Outside6.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside6.Location = New System.Drawing.Point(471, 586)
        Me.Lobe_Right_Lower_Outside6.Name = "Lobe_Right_Lower_Outside6"
        Me.Lobe_Right_Lower_Outside6.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside6.TabIndex = 166
        Me.Lobe_Right_Lower_Outside6.TabStop = False
        '
        'Lobe_Right_Lower_Outside5
        '
        Me.Lobe_Right_Lower_Outside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside5.Location = New System.Drawing.Point(526, 556)
        Me.Lobe_Right_Lower_Outside5.Name = "Lobe_Right_Lower_Outside5"
        Me.Lobe_Right_Lower_Outside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside5.TabIndex = 165
        Me.Lobe_Right_Lower_Outside5.TabStop = False
        '
        'Lobe_Right_Lower_Outside4
        '
        Me.Lobe_Right_Lower_Outside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside4.Location = New System.Drawing.Point(553, 502)
        Me.Lobe_Right_Lower_Outside4.Name = "Lobe_Right_Lower_Outside4"
        Me.Lobe_Right_Lower_Outside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside4.TabIndex = 164
        Me.Lobe_Right_Lower_Outside4.TabStop = False
        '
        'Lobe_Right_Lower_Outside9
        '
        Me.Lobe_Right_Lower_Outside9.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Outside9.Location = New System.Drawing.Point(325, 514)
        Me.Lobe_Right_Lower_Outside9.Name = "Lobe_Right_Lower_Outside9"
        Me.Lobe_Right_Lower_Outside9.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Outside9.TabIndex = 163
        Me.Lobe_Right_Lower_Outside9.TabStop = False
        '
        'Lobe_Right_Lower_Inside5
        '
        Me.Lobe_Right_Lower_Inside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Inside5.Location = New System.Drawing.Point(378, 514)
        Me.Lobe_Right_Lower_Inside5.Name = "Lobe_Right_Lower_Inside5"
        Me.Lobe_Right_Lower_Inside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Inside5.TabIndex = 176
        Me.Lobe_Right_Lower_Inside5.TabStop = False
        Me.Lobe_Right_Lower_Inside5.Tag = ""
        '
        'Lobe_Right_Lower_Inside1
        '
        Me.Lobe_Right_Lower_Inside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Inside1.Location = New System.Drawing.Point(490, 410)
        Me.Lobe_Right_Lower_Inside1.Name = "Lobe_Right_Lower_Inside1"
        Me.Lobe_Right_Lower_Inside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Inside1.TabIndex = 175
        Me.Lobe_Right_Lower_Inside1.TabStop = False
        '
        'Lobe_Right_Lower_Inside2
        '
        Me.Lobe_Right_Lower_Inside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Inside2.Location = New System.Drawing.Point(495, 463)
        Me.Lobe_Right_Lower_Inside2.Name = "Lobe_Right_Lower_Inside2"
        Me.Lobe_Right_Lower_Inside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Inside2.TabIndex = 174
        Me.Lobe_Right_Lower_Inside2.TabStop = False
        '
        'Lobe_Right_Lower_Inside3
        '
        Me.Lobe_Right_Lower_Inside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Inside3.Location = New System.Drawing.Point(475, 519)
        Me.Lobe_Right_Lower_Inside3.Name = "Lobe_Right_Lower_Inside3"
        Me.Lobe_Right_Lower_Inside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Inside3.TabIndex = 173
        Me.Lobe_Right_Lower_Inside3.TabStop = False
        '
        'Lobe_Right_Lower_Inside4
        '
        Me.Lobe_Right_Lower_Inside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Lower_Inside4.Location = New System.Drawing.Point(424, 524)
        Me.Lobe_Right_Lower_Inside4.Name = "Lobe_Right_Lower_Inside4"
        Me.Lobe_Right_Lower_Inside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Lower_Inside4.TabIndex = 172
        Me.Lobe_Right_Lower_Inside4.TabStop = False
        Me.Lobe_Right_Lower_Inside4.Tag = ""
        '
        'Lobe_Right_Upper_Inside3
        '
        Me.Lobe_Right_Upper_Inside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Inside3.Location = New System.Drawing.Point(495, 119)
        Me.Lobe_Right_Upper_Inside3.Name = "Lobe_Right_Upper_Inside3"
        Me.Lobe_Right_Upper_Inside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Inside3.TabIndex = 181
        Me.Lobe_Right_Upper_Inside3.TabStop = False
        Me.Lobe_Right_Upper_Inside3.Tag = ""
        '
        'Lobe_Right_Upper_Inside1
        '
        Me.Lobe_Right_Upper_Inside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Inside1.Location = New System.Drawing.Point(400, 109)
        Me.Lobe_Right_Upper_Inside1.Name = "Lobe_Right_Upper_Inside1"
        Me.Lobe_Right_Upper_Inside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Inside1.TabIndex = 180
        Me.Lobe_Right_Upper_Inside1.TabStop = False
        '
        'Lobe_Right_Upper_Inside2
        '
        Me.Lobe_Right_Upper_Inside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Inside2.Location = New System.Drawing.Point(450, 94)
        Me.Lobe_Right_Upper_Inside2.Name = "Lobe_Right_Upper_Inside2"
        Me.Lobe_Right_Upper_Inside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Inside2.TabIndex = 179
        Me.Lobe_Right_Upper_Inside2.TabStop = False
        '
        'Lobe_Right_Upper_Inside5
        '
        Me.Lobe_Right_Upper_Inside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Inside5.Location = New System.Drawing.Point(490, 219)
        Me.Lobe_Right_Upper_Inside5.Name = "Lobe_Right_Upper_Inside5"
        Me.Lobe_Right_Upper_Inside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Inside5.TabIndex = 178
        Me.Lobe_Right_Upper_Inside5.TabStop = False
        '
        'Lobe_Right_Upper_Inside4
        '
        Me.Lobe_Right_Upper_Inside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Inside4.Location = New System.Drawing.Point(498, 171)
        Me.Lobe_Right_Upper_Inside4.Name = "Lobe_Right_Upper_Inside4"
        Me.Lobe_Right_Upper_Inside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Inside4.TabIndex = 177
        Me.Lobe_Right_Upper_Inside4.TabStop = False
        Me.Lobe_Right_Upper_Inside4.Tag = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(933, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.TabIndex = 182
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'pctCurrPlayer
        '
        Me.pctCurrPlayer.BackColor = System.Drawing.Color.Transparent
        Me.pctCurrPlayer.Image = CType(resources.GetObject("pctCurrPlayer.Image"), System.Drawing.Image)
        Me.pctCurrPlayer.InitialImage = CType(resources.GetObject("pctCurrPlayer.InitialImage"), System.Drawing.Image)
        Me.pctCurrPlayer.Location = New System.Drawing.Point(659, 453)
        Me.pctCurrPlayer.Name = "pctCurrPlayer"
        Me.pctCurrPlayer.Size = New System.Drawing.Size(75, 75)
        Me.pctCurrPlayer.TabIndex = 635
        Me.pctCurrPlayer.TabStop = False
        '
        'WasteBin
        '
        Me.WasteBin.BackColor = System.Drawing.Color.Transparent
        Me.WasteBin.Image = CType(resources.GetObject("WasteBin.Image"), System.Drawing.Image)
        Me.WasteBin.Location = New System.Drawing.Point(291, 574)
        Me.WasteBin.Name = "WasteBin"
        Me.WasteBin.Size = New System.Drawing.Size(35, 50)
        Me.WasteBin.TabIndex = 727
        Me.WasteBin.TabStop = False
        Me.WasteBin.Visible = False
        '
        'undo
        '
        Me.undo.Image = CType(resources.GetObject("undo.Image"), System.Drawing.Image)
        Me.undo.Location = New System.Drawing.Point(908, 373)
        Me.undo.Name = "undo"
        Me.undo.Size = New System.Drawing.Size(91, 26)
        Me.undo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.undo.TabIndex = 732
        Me.undo.TabStop = False
        '
        'draw
        '
        Me.draw.BackColor = System.Drawing.Color.Transparent
        Me.draw.Image = CType(resources.GetObject("draw.Image"), System.Drawing.Image)
        Me.draw.Location = New System.Drawing.Point(760, 597)
        Me.draw.Name = "draw"
        Me.draw.Size = New System.Drawing.Size(62, 24)
        Me.draw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.draw.TabIndex = 731
        Me.draw.TabStop = False
        '
        'yield
        '
        Me.yield.Image = CType(resources.GetObject("yield.Image"), System.Drawing.Image)
        Me.yield.Location = New System.Drawing.Point(879, 596)
        Me.yield.Name = "yield"
        Me.yield.Size = New System.Drawing.Size(62, 24)
        Me.yield.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.yield.TabIndex = 730
        Me.yield.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(702, 594)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(56, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 729
        Me.PictureBox2.TabStop = False
        '
        'pb_yield
        '
        Me.pb_yield.BackColor = System.Drawing.Color.Transparent
        Me.pb_yield.Image = CType(resources.GetObject("pb_yield.Image"), System.Drawing.Image)
        Me.pb_yield.Location = New System.Drawing.Point(830, 593)
        Me.pb_yield.Name = "pb_yield"
        Me.pb_yield.Size = New System.Drawing.Size(34, 32)
        Me.pb_yield.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_yield.TabIndex = 728
        Me.pb_yield.TabStop = False
        '
        'txt_info
        '
        Me.txt_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.txt_info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_info.Location = New System.Drawing.Point(740, 453)
        Me.txt_info.Multiline = True
        Me.txt_info.Name = "txt_info"
        Me.txt_info.ReadOnly = True
        Me.txt_info.Size = New System.Drawing.Size(259, 111)
        Me.txt_info.TabIndex = 733
        Me.txt_info.TabStop = False
        Me.txt_info.Text = "Game idle"
        '
        'new_game
        '
        Me.new_game.Image = CType(resources.GetObject("new_game.Image"), System.Drawing.Image)
        Me.new_game.Location = New System.Drawing.Point(760, 38)
        Me.new_game.Name = "new_game"
        Me.new_game.Size = New System.Drawing.Size(107, 26)
        Me.new_game.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.new_game.TabIndex = 734
        Me.new_game.TabStop = False
        '
        'green_moves
        '
        Me.green_moves.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.green_moves.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.green_moves.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.green_moves.Location = New System.Drawing.Point(741, 333)
        Me.green_moves.Name = "green_moves"
        Me.green_moves.Size = New System.Drawing.Size(180, 16)
        Me.green_moves.TabIndex = 739
        Me.green_moves.TabStop = False
        '
        'yellow_moves
        '
        Me.yellow_moves.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.yellow_moves.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yellow_moves.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yellow_moves.Location = New System.Drawing.Point(741, 276)
        Me.yellow_moves.Name = "yellow_moves"
        Me.yellow_moves.Size = New System.Drawing.Size(180, 16)
        Me.yellow_moves.TabIndex = 738
        Me.yellow_moves.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(650, 239)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 737
        Me.Label7.Text = "Moves"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(659, 260)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox3.TabIndex = 736
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(660, 316)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox4.TabIndex = 735
        Me.PictureBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(-2, 173)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 18)
        Me.Label2.TabIndex = 740
        Me.Label2.Text = "A"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(-3, 478)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 18)
        Me.Label3.TabIndex = 742
        Me.Label3.Text = "F"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(-1, 421)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 18)
        Me.Label4.TabIndex = 743
        Me.Label4.Text = "E"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(-3, 354)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 18)
        Me.Label5.TabIndex = 744
        Me.Label5.Text = "D"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(-3, 292)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 18)
        Me.Label6.TabIndex = 745
        Me.Label6.Text = "C"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(-3, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 18)
        Me.Label8.TabIndex = 746
        Me.Label8.Text = "B"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(149, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 747
        Me.Label1.Text = "1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(452, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 748
        Me.Label9.Text = "6"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(387, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 13)
        Me.Label10.TabIndex = 749
        Me.Label10.Text = "5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(322, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 750
        Me.Label11.Text = "4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(264, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 751
        Me.Label12.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(210, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 752
        Me.Label13.Text = "2"
        '
        'focus_kader
        '
        Me.focus_kader.BackColor = System.Drawing.Color.Transparent
        Me.focus_kader.Image = CType(resources.GetObject("focus_kader.Image"), System.Drawing.Image)
        Me.focus_kader.Location = New System.Drawing.Point(660, 121)
        Me.focus_kader.Name = "focus_kader"
        Me.focus_kader.Size = New System.Drawing.Size(50, 50)
        Me.focus_kader.TabIndex = 753
        Me.focus_kader.TabStop = False
        Me.focus_kader.Visible = False
        '
        'crown
        '
        Me.crown.BackColor = System.Drawing.Color.Transparent
        Me.crown.Image = CType(resources.GetObject("crown.Image"), System.Drawing.Image)
        Me.crown.Location = New System.Drawing.Point(669, 421)
        Me.crown.Name = "crown"
        Me.crown.Size = New System.Drawing.Size(55, 32)
        Me.crown.TabIndex = 754
        Me.crown.TabStop = False
        Me.crown.Visible = False
        '
        'Lobe_Right_Upper_Outside3
        '
        Me.Lobe_Right_Upper_Outside3.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside3.Location = New System.Drawing.Point(416, 38)
        Me.Lobe_Right_Upper_Outside3.Name = "Lobe_Right_Upper_Outside3"
        Me.Lobe_Right_Upper_Outside3.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside3.TabIndex = 763
        Me.Lobe_Right_Upper_Outside3.TabStop = False
        '
        'Lobe_Right_Upper_Outside2
        '
        Me.Lobe_Right_Upper_Outside2.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside2.Location = New System.Drawing.Point(363, 60)
        Me.Lobe_Right_Upper_Outside2.Name = "Lobe_Right_Upper_Outside2"
        Me.Lobe_Right_Upper_Outside2.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside2.TabIndex = 762
        Me.Lobe_Right_Upper_Outside2.TabStop = False
        '
        'Lobe_Right_Upper_Outside1
        '
        Me.Lobe_Right_Upper_Outside1.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside1.Location = New System.Drawing.Point(327, 109)
        Me.Lobe_Right_Upper_Outside1.Name = "Lobe_Right_Upper_Outside1"
        Me.Lobe_Right_Upper_Outside1.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside1.TabIndex = 761
        Me.Lobe_Right_Upper_Outside1.TabStop = False
        '
        'Lobe_Right_Upper_Outside8
        '
        Me.Lobe_Right_Upper_Outside8.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside8.Location = New System.Drawing.Point(545, 231)
        Me.Lobe_Right_Upper_Outside8.Name = "Lobe_Right_Upper_Outside8"
        Me.Lobe_Right_Upper_Outside8.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside8.TabIndex = 760
        Me.Lobe_Right_Upper_Outside8.TabStop = False
        '
        'Lobe_Right_Upper_Outside7
        '
        Me.Lobe_Right_Upper_Outside7.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside7.Location = New System.Drawing.Point(562, 168)
        Me.Lobe_Right_Upper_Outside7.Name = "Lobe_Right_Upper_Outside7"
        Me.Lobe_Right_Upper_Outside7.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside7.TabIndex = 759
        Me.Lobe_Right_Upper_Outside7.TabStop = False
        '
        'Lobe_Right_Upper_Outside6
        '
        Me.Lobe_Right_Upper_Outside6.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside6.Location = New System.Drawing.Point(558, 112)
        Me.Lobe_Right_Upper_Outside6.Name = "Lobe_Right_Upper_Outside6"
        Me.Lobe_Right_Upper_Outside6.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside6.TabIndex = 758
        Me.Lobe_Right_Upper_Outside6.TabStop = False
        '
        'Lobe_Right_Upper_Outside5
        '
        Me.Lobe_Right_Upper_Outside5.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside5.Location = New System.Drawing.Point(526, 60)
        Me.Lobe_Right_Upper_Outside5.Name = "Lobe_Right_Upper_Outside5"
        Me.Lobe_Right_Upper_Outside5.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside5.TabIndex = 757
        Me.Lobe_Right_Upper_Outside5.TabStop = False
        '
        'Lobe_Right_Upper_Outside4
        '
        Me.Lobe_Right_Upper_Outside4.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside4.Location = New System.Drawing.Point(471, 38)
        Me.Lobe_Right_Upper_Outside4.Name = "Lobe_Right_Upper_Outside4"
        Me.Lobe_Right_Upper_Outside4.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside4.TabIndex = 756
        Me.Lobe_Right_Upper_Outside4.TabStop = False
        '
        'Lobe_Right_Upper_Outside9
        '
        Me.Lobe_Right_Upper_Outside9.BackColor = System.Drawing.Color.Transparent
        Me.Lobe_Right_Upper_Outside9.Location = New System.Drawing.Point(495, 273)
        Me.Lobe_Right_Upper_Outside9.Name = "Lobe_Right_Upper_Outside9"
        Me.Lobe_Right_Upper_Outside9.Size = New System.Drawing.Size(50, 50)
        Me.Lobe_Right_Upper_Outside9.TabIndex = 755
        Me.Lobe_Right_Upper_Outside9.TabStop = False
        '
        'pb_park
        '
        Me.pb_park.BackColor = System.Drawing.Color.Transparent
        Me.pb_park.InitialImage = Nothing
        Me.pb_park.Location = New System.Drawing.Point(949, 109)
        Me.pb_park.Name = "pb_park"
        Me.pb_park.Size = New System.Drawing.Size(50, 50)
        Me.pb_park.TabIndex = 765
        Me.pb_park.TabStop = False
        Me.pb_park.Visible = False
        '
        'chk_hint
        '
        Me.chk_hint.AutoSize = True
        Me.chk_hint.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.chk_hint.Location = New System.Drawing.Point(741, 239)
        Me.chk_hint.Name = "chk_hint"
        Me.chk_hint.Size = New System.Drawing.Size(225, 17)
        Me.chk_hint.TabIndex = 766
        Me.chk_hint.Text = "Show possible destinations on select (hint)"
        Me.chk_hint.UseVisualStyleBackColor = False
        '
        'move_options
        '
        Me.move_options.BackColor = System.Drawing.Color.Transparent
        Me.move_options.Image = CType(resources.GetObject("move_options.Image"), System.Drawing.Image)
        Me.move_options.Location = New System.Drawing.Point(659, 373)
        Me.move_options.Name = "move_options"
        Me.move_options.Size = New System.Drawing.Size(200, 26)
        Me.move_options.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.move_options.TabIndex = 769
        Me.move_options.TabStop = False
        '
        'autoplay
        '
        Me.autoplay.BackColor = System.Drawing.Color.Transparent
        Me.autoplay.Enabled = False
        Me.autoplay.Image = CType(resources.GetObject("autoplay.Image"), System.Drawing.Image)
        Me.autoplay.Location = New System.Drawing.Point(747, 195)
        Me.autoplay.Name = "autoplay"
        Me.autoplay.Size = New System.Drawing.Size(135, 26)
        Me.autoplay.TabIndex = 770
        Me.autoplay.TabStop = False
        Me.autoplay.Visible = False
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1031, 645)
        Me.Controls.Add(Me.autoplay)
        Me.Controls.Add(Me.move_options)
        Me.Controls.Add(Me.chk_hint)
        Me.Controls.Add(Me.pb_park)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside3)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside2)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside1)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside8)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside7)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside6)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside5)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside4)
        Me.Controls.Add(Me.Lobe_Right_Upper_Outside9)
        Me.Controls.Add(Me.crown)
        Me.Controls.Add(Me.focus_kader)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.green_moves)
        Me.Controls.Add(Me.yellow_moves)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.new_game)
        Me.Controls.Add(Me.txt_info)
        Me.Controls.Add(Me.undo)
        Me.Controls.Add(Me.draw)
        Me.Controls.Add(Me.yield)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pb_yield)
        Me.Controls.Add(Me.WasteBin)
        Me.Controls.Add(Me.pctCurrPlayer)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Lobe_Right_Upper_Inside3)
        Me.Controls.Add(Me.Lobe_Right_Upper_Inside1)
        Me.Controls.Add(Me.Lobe_Right_Upper_Inside2)
        Me.Controls.Add(Me.Lobe_Right_Upper_Inside5)
        Me.Controls.Add(Me.Lobe_Right_Upper_Inside4)
        Me.Controls.Add(Me.Lobe_Right_Lower_Inside5)
        Me.Controls.Add(Me.Lobe_Right_Lower_Inside1)
        Me.Controls.Add(Me.Lobe_Right_Lower_Inside2)
        Me.Controls.Add(Me.Lobe_Right_Lower_Inside3)
        Me.Controls.Add(Me.Lobe_Right_Lower_Inside4)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside3)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside2)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside1)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside8)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside7)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside6)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside5)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside4)
        Me.Controls.Add(Me.Lobe_Right_Lower_Outside9)
        Me.Controls.Add(Me.Lobe_Left_Lower_Inside5)
        Me.Controls.Add(Me.Lobe_Left_Lower_Inside1)
        Me.Controls.Add(Me.Lobe_Left_Lower_Inside2)
        Me.Controls.Add(Me.Lobe_Left_Lower_Inside3)
        Me.Controls.Add(Me.Lobe_Left_Lower_Inside4)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside3)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside2)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside1)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside8)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside7)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside6)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside5)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside4)
        Me.Controls.Add(Me.Lobe_Left_Lower_Outside9)
        Me.Controls.Add(Me.Lobe_Left_Upper_Inside5)
        Me.Controls.Add(Me.Lobe_Left_Upper_Inside1)
        Me.Controls.Add(Me.Lobe_Left_Upper_Inside2)
        Me.Controls.Add(Me.Lobe_Left_Upper_Inside3)
        Me.Controls.Add(Me.Lobe_Left_Upper_Inside4)
        Me.Controls.Add(Me.pb_F1)
        Me.Controls.Add(Me.pb_F2)
        Me.Controls.Add(Me.pb_F4)
        Me.Controls.Add(Me.pb_F5)
        Me.Controls.Add(Me.pb_F6)
        Me.Controls.Add(Me.pb_F3)
        Me.Controls.Add(Me.pb_E1)
        Me.Controls.Add(Me.pb_E2)
        Me.Controls.Add(Me.pb_E4)
        Me.Controls.Add(Me.pb_E5)
        Me.Controls.Add(Me.pb_E6)
        Me.Controls.Add(Me.pb_E3)
        Me.Controls.Add(Me.pb_D1)
        Me.Controls.Add(Me.pb_D2)
        Me.Controls.Add(Me.pb_D4)
        Me.Controls.Add(Me.pb_D5)
        Me.Controls.Add(Me.pb_D6)
        Me.Controls.Add(Me.pb_D3)
        Me.Controls.Add(Me.pb_C2)
        Me.Controls.Add(Me.pb_C4)
        Me.Controls.Add(Me.pb_C5)
        Me.Controls.Add(Me.pb_C6)
        Me.Controls.Add(Me.pb_C3)
        Me.Controls.Add(Me.pb_B1)
        Me.Controls.Add(Me.pb_B2)
        Me.Controls.Add(Me.pb_B4)
        Me.Controls.Add(Me.pb_B5)
        Me.Controls.Add(Me.pb_B6)
        Me.Controls.Add(Me.pb_B3)
        Me.Controls.Add(Me.pb_A1)
        Me.Controls.Add(Me.pb_A2)
        Me.Controls.Add(Me.pb_A4)
        Me.Controls.Add(Me.pb_A5)
        Me.Controls.Add(Me.pb_A6)
        Me.Controls.Add(Me.pb_temp)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside3)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside2)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside1)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside8)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside7)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside6)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside5)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside4)
        Me.Controls.Add(Me.Lobe_Left_Upper_Outside9)
        Me.Controls.Add(Me.pb_A3)
        Me.Controls.Add(Me.pb_C1)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Surakarta"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.pb_C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Outside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Inside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Inside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Inside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Inside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Upper_Inside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Outside9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Inside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Inside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Inside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Inside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Left_Lower_Inside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Outside9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Inside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Inside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Inside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Inside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Lower_Inside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Inside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Inside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Inside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Inside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Inside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCurrPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WasteBin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.undo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.draw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.new_game, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.crown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lobe_Right_Upper_Outside9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_park, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.move_options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.autoplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
