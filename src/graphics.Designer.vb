<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(graphics))
        Me.pb_yellow = New System.Windows.Forms.PictureBox()
        Me.pb_green = New System.Windows.Forms.PictureBox()
        Me.pb_pointer = New System.Windows.Forms.PictureBox()
        Me.pb_green_pointed = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_pointed = New System.Windows.Forms.PictureBox()
        Me.pb_green_75 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_75 = New System.Windows.Forms.PictureBox()
        Me.pb_grey_75 = New System.Windows.Forms.PictureBox()
        Me.pb_rollback_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_rollback_active = New System.Windows.Forms.PictureBox()
        Me.pb_rollback_inactive = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_active = New System.Windows.Forms.PictureBox()
        Me.pb_yield_active = New System.Windows.Forms.PictureBox()
        Me.pb_yield_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_draw_active = New System.Windows.Forms.PictureBox()
        Me.pb_draw_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_draw_inactive = New System.Windows.Forms.PictureBox()
        Me.pb_yield_inactive = New System.Windows.Forms.PictureBox()
        Me.Dice_Panel = New System.Windows.Forms.Panel()
        Me.pb_cast = New System.Windows.Forms.PictureBox()
        Me.txt_info = New System.Windows.Forms.TextBox()
        Me.pb_curr_player = New System.Windows.Forms.PictureBox()
        Me.Die1 = New System.Windows.Forms.PictureBox()
        Me.Die2 = New System.Windows.Forms.PictureBox()
        Me.pb_cast_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_cast_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_cast_enabled = New System.Windows.Forms.PictureBox()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.pb_dice_1 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_2 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_3 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_4 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_5 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_6 = New System.Windows.Forms.PictureBox()
        Me.dice_gif = New System.Windows.Forms.PictureBox()
        Me.pb_ghost = New System.Windows.Forms.PictureBox()
        Me.pb_moves_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_moves_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_moves_enabled = New System.Windows.Forms.PictureBox()
        Me.autoplay_enabled = New System.Windows.Forms.PictureBox()
        Me.autoplay_gotfocus = New System.Windows.Forms.PictureBox()
        Me.autoplay_disabled = New System.Windows.Forms.PictureBox()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.pb_yellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pointer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_pointed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_pointed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_grey_75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_rollback_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_rollback_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_rollback_inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yield_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yield_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_draw_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_draw_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_draw_inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yield_inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Dice_Panel.SuspendLayout()
        CType(Me.pb_cast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_curr_player, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_gif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_ghost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_moves_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_moves_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_moves_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoplay_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoplay_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoplay_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(6, 6)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(245, 13)
        Label1.TabIndex = 620
        Label1.Text = "Player with the highest dice score starts the Game:"
        '
        'pb_yellow
        '
        Me.pb_yellow.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow.Image = CType(resources.GetObject("pb_yellow.Image"), System.Drawing.Image)
        Me.pb_yellow.Location = New System.Drawing.Point(118, 36)
        Me.pb_yellow.Name = "pb_yellow"
        Me.pb_yellow.Size = New System.Drawing.Size(50, 50)
        Me.pb_yellow.TabIndex = 28
        Me.pb_yellow.TabStop = False
        '
        'pb_green
        '
        Me.pb_green.BackColor = System.Drawing.Color.Transparent
        Me.pb_green.Image = CType(resources.GetObject("pb_green.Image"), System.Drawing.Image)
        Me.pb_green.Location = New System.Drawing.Point(25, 36)
        Me.pb_green.Name = "pb_green"
        Me.pb_green.Size = New System.Drawing.Size(50, 50)
        Me.pb_green.TabIndex = 29
        Me.pb_green.TabStop = False
        '
        'pb_pointer
        '
        Me.pb_pointer.BackColor = System.Drawing.Color.Transparent
        Me.pb_pointer.Image = CType(resources.GetObject("pb_pointer.Image"), System.Drawing.Image)
        Me.pb_pointer.Location = New System.Drawing.Point(191, 36)
        Me.pb_pointer.Name = "pb_pointer"
        Me.pb_pointer.Size = New System.Drawing.Size(50, 50)
        Me.pb_pointer.TabIndex = 30
        Me.pb_pointer.TabStop = False
        '
        'pb_green_pointed
        '
        Me.pb_green_pointed.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_pointed.Image = CType(resources.GetObject("pb_green_pointed.Image"), System.Drawing.Image)
        Me.pb_green_pointed.Location = New System.Drawing.Point(258, 36)
        Me.pb_green_pointed.Name = "pb_green_pointed"
        Me.pb_green_pointed.Size = New System.Drawing.Size(50, 50)
        Me.pb_green_pointed.TabIndex = 31
        Me.pb_green_pointed.TabStop = False
        '
        'pb_yellow_pointed
        '
        Me.pb_yellow_pointed.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_pointed.Image = CType(resources.GetObject("pb_yellow_pointed.Image"), System.Drawing.Image)
        Me.pb_yellow_pointed.Location = New System.Drawing.Point(325, 36)
        Me.pb_yellow_pointed.Name = "pb_yellow_pointed"
        Me.pb_yellow_pointed.Size = New System.Drawing.Size(50, 50)
        Me.pb_yellow_pointed.TabIndex = 32
        Me.pb_yellow_pointed.TabStop = False
        '
        'pb_green_75
        '
        Me.pb_green_75.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_75.Image = CType(resources.GetObject("pb_green_75.Image"), System.Drawing.Image)
        Me.pb_green_75.Location = New System.Drawing.Point(192, 105)
        Me.pb_green_75.Name = "pb_green_75"
        Me.pb_green_75.Size = New System.Drawing.Size(75, 75)
        Me.pb_green_75.TabIndex = 34
        Me.pb_green_75.TabStop = False
        '
        'pb_yellow_75
        '
        Me.pb_yellow_75.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_75.Image = CType(resources.GetObject("pb_yellow_75.Image"), System.Drawing.Image)
        Me.pb_yellow_75.Location = New System.Drawing.Point(285, 105)
        Me.pb_yellow_75.Name = "pb_yellow_75"
        Me.pb_yellow_75.Size = New System.Drawing.Size(75, 75)
        Me.pb_yellow_75.TabIndex = 33
        Me.pb_yellow_75.TabStop = False
        '
        'pb_grey_75
        '
        Me.pb_grey_75.BackColor = System.Drawing.Color.Transparent
        Me.pb_grey_75.Image = CType(resources.GetObject("pb_grey_75.Image"), System.Drawing.Image)
        Me.pb_grey_75.Location = New System.Drawing.Point(111, 105)
        Me.pb_grey_75.Name = "pb_grey_75"
        Me.pb_grey_75.Size = New System.Drawing.Size(75, 75)
        Me.pb_grey_75.TabIndex = 35
        Me.pb_grey_75.TabStop = False
        '
        'pb_rollback_gotfocus
        '
        Me.pb_rollback_gotfocus.Image = CType(resources.GetObject("pb_rollback_gotfocus.Image"), System.Drawing.Image)
        Me.pb_rollback_gotfocus.Location = New System.Drawing.Point(572, 250)
        Me.pb_rollback_gotfocus.Name = "pb_rollback_gotfocus"
        Me.pb_rollback_gotfocus.Size = New System.Drawing.Size(91, 26)
        Me.pb_rollback_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_rollback_gotfocus.TabIndex = 616
        Me.pb_rollback_gotfocus.TabStop = False
        '
        'pb_rollback_active
        '
        Me.pb_rollback_active.Image = CType(resources.GetObject("pb_rollback_active.Image"), System.Drawing.Image)
        Me.pb_rollback_active.Location = New System.Drawing.Point(572, 282)
        Me.pb_rollback_active.Name = "pb_rollback_active"
        Me.pb_rollback_active.Size = New System.Drawing.Size(91, 26)
        Me.pb_rollback_active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_rollback_active.TabIndex = 615
        Me.pb_rollback_active.TabStop = False
        '
        'pb_rollback_inactive
        '
        Me.pb_rollback_inactive.Image = CType(resources.GetObject("pb_rollback_inactive.Image"), System.Drawing.Image)
        Me.pb_rollback_inactive.Location = New System.Drawing.Point(572, 218)
        Me.pb_rollback_inactive.Name = "pb_rollback_inactive"
        Me.pb_rollback_inactive.Size = New System.Drawing.Size(91, 26)
        Me.pb_rollback_inactive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_rollback_inactive.TabIndex = 614
        Me.pb_rollback_inactive.TabStop = False
        '
        'pb_new_game_gotfocus
        '
        Me.pb_new_game_gotfocus.Image = CType(resources.GetObject("pb_new_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_new_game_gotfocus.Location = New System.Drawing.Point(450, 249)
        Me.pb_new_game_gotfocus.Name = "pb_new_game_gotfocus"
        Me.pb_new_game_gotfocus.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_gotfocus.TabIndex = 613
        Me.pb_new_game_gotfocus.TabStop = False
        '
        'pb_new_game_active
        '
        Me.pb_new_game_active.Image = CType(resources.GetObject("pb_new_game_active.Image"), System.Drawing.Image)
        Me.pb_new_game_active.Location = New System.Drawing.Point(450, 217)
        Me.pb_new_game_active.Name = "pb_new_game_active"
        Me.pb_new_game_active.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_active.TabIndex = 612
        Me.pb_new_game_active.TabStop = False
        '
        'pb_yield_active
        '
        Me.pb_yield_active.Image = CType(resources.GetObject("pb_yield_active.Image"), System.Drawing.Image)
        Me.pb_yield_active.Location = New System.Drawing.Point(333, 248)
        Me.pb_yield_active.Name = "pb_yield_active"
        Me.pb_yield_active.Size = New System.Drawing.Size(62, 24)
        Me.pb_yield_active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_yield_active.TabIndex = 611
        Me.pb_yield_active.TabStop = False
        '
        'pb_yield_gotfocus
        '
        Me.pb_yield_gotfocus.Image = CType(resources.GetObject("pb_yield_gotfocus.Image"), System.Drawing.Image)
        Me.pb_yield_gotfocus.Location = New System.Drawing.Point(333, 278)
        Me.pb_yield_gotfocus.Name = "pb_yield_gotfocus"
        Me.pb_yield_gotfocus.Size = New System.Drawing.Size(62, 24)
        Me.pb_yield_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_yield_gotfocus.TabIndex = 610
        Me.pb_yield_gotfocus.TabStop = False
        '
        'pb_draw_active
        '
        Me.pb_draw_active.BackColor = System.Drawing.Color.Transparent
        Me.pb_draw_active.Image = CType(resources.GetObject("pb_draw_active.Image"), System.Drawing.Image)
        Me.pb_draw_active.Location = New System.Drawing.Point(214, 248)
        Me.pb_draw_active.Name = "pb_draw_active"
        Me.pb_draw_active.Size = New System.Drawing.Size(62, 24)
        Me.pb_draw_active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_draw_active.TabIndex = 609
        Me.pb_draw_active.TabStop = False
        '
        'pb_draw_gotfocus
        '
        Me.pb_draw_gotfocus.BackColor = System.Drawing.Color.Transparent
        Me.pb_draw_gotfocus.Image = CType(resources.GetObject("pb_draw_gotfocus.Image"), System.Drawing.Image)
        Me.pb_draw_gotfocus.Location = New System.Drawing.Point(214, 278)
        Me.pb_draw_gotfocus.Name = "pb_draw_gotfocus"
        Me.pb_draw_gotfocus.Size = New System.Drawing.Size(62, 24)
        Me.pb_draw_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_draw_gotfocus.TabIndex = 608
        Me.pb_draw_gotfocus.TabStop = False
        '
        'pb_draw_inactive
        '
        Me.pb_draw_inactive.BackColor = System.Drawing.Color.Transparent
        Me.pb_draw_inactive.Image = CType(resources.GetObject("pb_draw_inactive.Image"), System.Drawing.Image)
        Me.pb_draw_inactive.Location = New System.Drawing.Point(214, 218)
        Me.pb_draw_inactive.Name = "pb_draw_inactive"
        Me.pb_draw_inactive.Size = New System.Drawing.Size(62, 24)
        Me.pb_draw_inactive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_draw_inactive.TabIndex = 607
        Me.pb_draw_inactive.TabStop = False
        '
        'pb_yield_inactive
        '
        Me.pb_yield_inactive.Image = CType(resources.GetObject("pb_yield_inactive.Image"), System.Drawing.Image)
        Me.pb_yield_inactive.Location = New System.Drawing.Point(333, 217)
        Me.pb_yield_inactive.Name = "pb_yield_inactive"
        Me.pb_yield_inactive.Size = New System.Drawing.Size(62, 24)
        Me.pb_yield_inactive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_yield_inactive.TabIndex = 606
        Me.pb_yield_inactive.TabStop = False
        '
        'Dice_Panel
        '
        Me.Dice_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Dice_Panel.Controls.Add(Me.pb_cast)
        Me.Dice_Panel.Controls.Add(Label1)
        Me.Dice_Panel.Controls.Add(Me.txt_info)
        Me.Dice_Panel.Controls.Add(Me.pb_curr_player)
        Me.Dice_Panel.Controls.Add(Me.Die1)
        Me.Dice_Panel.Controls.Add(Me.Die2)
        Me.Dice_Panel.Location = New System.Drawing.Point(46, 353)
        Me.Dice_Panel.Name = "Dice_Panel"
        Me.Dice_Panel.Size = New System.Drawing.Size(329, 196)
        Me.Dice_Panel.TabIndex = 617
        '
        'pb_cast
        '
        Me.pb_cast.Image = CType(resources.GetObject("pb_cast.Image"), System.Drawing.Image)
        Me.pb_cast.Location = New System.Drawing.Point(104, 85)
        Me.pb_cast.Name = "pb_cast"
        Me.pb_cast.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast.TabIndex = 621
        Me.pb_cast.TabStop = False
        '
        'txt_info
        '
        Me.txt_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txt_info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_info.Location = New System.Drawing.Point(76, 127)
        Me.txt_info.Multiline = True
        Me.txt_info.Name = "txt_info"
        Me.txt_info.ReadOnly = True
        Me.txt_info.Size = New System.Drawing.Size(218, 60)
        Me.txt_info.TabIndex = 619
        Me.txt_info.TabStop = False
        Me.txt_info.Text = "Game idle"
        '
        'pb_curr_player
        '
        Me.pb_curr_player.BackColor = System.Drawing.Color.Transparent
        Me.pb_curr_player.Image = CType(resources.GetObject("pb_curr_player.Image"), System.Drawing.Image)
        Me.pb_curr_player.Location = New System.Drawing.Point(9, 30)
        Me.pb_curr_player.Name = "pb_curr_player"
        Me.pb_curr_player.Size = New System.Drawing.Size(50, 50)
        Me.pb_curr_player.TabIndex = 618
        Me.pb_curr_player.TabStop = False
        '
        'Die1
        '
        Me.Die1.Image = CType(resources.GetObject("Die1.Image"), System.Drawing.Image)
        Me.Die1.Location = New System.Drawing.Point(119, 30)
        Me.Die1.Name = "Die1"
        Me.Die1.Size = New System.Drawing.Size(40, 40)
        Me.Die1.TabIndex = 615
        Me.Die1.TabStop = False
        '
        'Die2
        '
        Me.Die2.Image = CType(resources.GetObject("Die2.Image"), System.Drawing.Image)
        Me.Die2.Location = New System.Drawing.Point(174, 30)
        Me.Die2.Name = "Die2"
        Me.Die2.Size = New System.Drawing.Size(40, 40)
        Me.Die2.TabIndex = 614
        Me.Die2.TabStop = False
        '
        'pb_cast_gotfocus
        '
        Me.pb_cast_gotfocus.Image = CType(resources.GetObject("pb_cast_gotfocus.Image"), System.Drawing.Image)
        Me.pb_cast_gotfocus.Location = New System.Drawing.Point(450, 438)
        Me.pb_cast_gotfocus.Name = "pb_cast_gotfocus"
        Me.pb_cast_gotfocus.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_gotfocus.TabIndex = 622
        Me.pb_cast_gotfocus.TabStop = False
        '
        'pb_cast_disabled
        '
        Me.pb_cast_disabled.Image = CType(resources.GetObject("pb_cast_disabled.Image"), System.Drawing.Image)
        Me.pb_cast_disabled.Location = New System.Drawing.Point(450, 397)
        Me.pb_cast_disabled.Name = "pb_cast_disabled"
        Me.pb_cast_disabled.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_disabled.TabIndex = 623
        Me.pb_cast_disabled.TabStop = False
        '
        'pb_cast_enabled
        '
        Me.pb_cast_enabled.Image = CType(resources.GetObject("pb_cast_enabled.Image"), System.Drawing.Image)
        Me.pb_cast_enabled.Location = New System.Drawing.Point(450, 359)
        Me.pb_cast_enabled.Name = "pb_cast_enabled"
        Me.pb_cast_enabled.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_enabled.TabIndex = 624
        Me.pb_cast_enabled.TabStop = False
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'pb_dice_1
        '
        Me.pb_dice_1.Image = CType(resources.GetObject("pb_dice_1.Image"), System.Drawing.Image)
        Me.pb_dice_1.Location = New System.Drawing.Point(422, 73)
        Me.pb_dice_1.Name = "pb_dice_1"
        Me.pb_dice_1.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_1.TabIndex = 631
        Me.pb_dice_1.TabStop = False
        '
        'pb_dice_2
        '
        Me.pb_dice_2.Image = CType(resources.GetObject("pb_dice_2.Image"), System.Drawing.Image)
        Me.pb_dice_2.Location = New System.Drawing.Point(477, 73)
        Me.pb_dice_2.Name = "pb_dice_2"
        Me.pb_dice_2.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_2.TabIndex = 630
        Me.pb_dice_2.TabStop = False
        '
        'pb_dice_3
        '
        Me.pb_dice_3.Image = CType(resources.GetObject("pb_dice_3.Image"), System.Drawing.Image)
        Me.pb_dice_3.Location = New System.Drawing.Point(534, 73)
        Me.pb_dice_3.Name = "pb_dice_3"
        Me.pb_dice_3.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_3.TabIndex = 629
        Me.pb_dice_3.TabStop = False
        '
        'pb_dice_4
        '
        Me.pb_dice_4.Image = CType(resources.GetObject("pb_dice_4.Image"), System.Drawing.Image)
        Me.pb_dice_4.Location = New System.Drawing.Point(589, 73)
        Me.pb_dice_4.Name = "pb_dice_4"
        Me.pb_dice_4.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_4.TabIndex = 628
        Me.pb_dice_4.TabStop = False
        '
        'pb_dice_5
        '
        Me.pb_dice_5.Image = CType(resources.GetObject("pb_dice_5.Image"), System.Drawing.Image)
        Me.pb_dice_5.Location = New System.Drawing.Point(646, 73)
        Me.pb_dice_5.Name = "pb_dice_5"
        Me.pb_dice_5.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_5.TabIndex = 627
        Me.pb_dice_5.TabStop = False
        '
        'pb_dice_6
        '
        Me.pb_dice_6.Image = CType(resources.GetObject("pb_dice_6.Image"), System.Drawing.Image)
        Me.pb_dice_6.Location = New System.Drawing.Point(702, 73)
        Me.pb_dice_6.Name = "pb_dice_6"
        Me.pb_dice_6.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_6.TabIndex = 626
        Me.pb_dice_6.TabStop = False
        '
        'dice_gif
        '
        Me.dice_gif.Image = CType(resources.GetObject("dice_gif.Image"), System.Drawing.Image)
        Me.dice_gif.Location = New System.Drawing.Point(798, 17)
        Me.dice_gif.Name = "dice_gif"
        Me.dice_gif.Size = New System.Drawing.Size(40, 40)
        Me.dice_gif.TabIndex = 625
        Me.dice_gif.TabStop = False
        '
        'pb_ghost
        '
        Me.pb_ghost.BackColor = System.Drawing.Color.Transparent
        Me.pb_ghost.Image = CType(resources.GetObject("pb_ghost.Image"), System.Drawing.Image)
        Me.pb_ghost.Location = New System.Drawing.Point(25, 139)
        Me.pb_ghost.Name = "pb_ghost"
        Me.pb_ghost.Size = New System.Drawing.Size(50, 50)
        Me.pb_ghost.TabIndex = 632
        Me.pb_ghost.TabStop = False
        '
        'pb_moves_gotfocus
        '
        Me.pb_moves_gotfocus.Image = CType(resources.GetObject("pb_moves_gotfocus.Image"), System.Drawing.Image)
        Me.pb_moves_gotfocus.Location = New System.Drawing.Point(646, 438)
        Me.pb_moves_gotfocus.Name = "pb_moves_gotfocus"
        Me.pb_moves_gotfocus.Size = New System.Drawing.Size(200, 26)
        Me.pb_moves_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_moves_gotfocus.TabIndex = 633
        Me.pb_moves_gotfocus.TabStop = False
        '
        'pb_moves_disabled
        '
        Me.pb_moves_disabled.Image = CType(resources.GetObject("pb_moves_disabled.Image"), System.Drawing.Image)
        Me.pb_moves_disabled.Location = New System.Drawing.Point(646, 397)
        Me.pb_moves_disabled.Name = "pb_moves_disabled"
        Me.pb_moves_disabled.Size = New System.Drawing.Size(200, 26)
        Me.pb_moves_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_moves_disabled.TabIndex = 634
        Me.pb_moves_disabled.TabStop = False
        '
        'pb_moves_enabled
        '
        Me.pb_moves_enabled.Image = CType(resources.GetObject("pb_moves_enabled.Image"), System.Drawing.Image)
        Me.pb_moves_enabled.Location = New System.Drawing.Point(646, 359)
        Me.pb_moves_enabled.Name = "pb_moves_enabled"
        Me.pb_moves_enabled.Size = New System.Drawing.Size(200, 26)
        Me.pb_moves_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_moves_enabled.TabIndex = 635
        Me.pb_moves_enabled.TabStop = False
        '
        'autoplay_enabled
        '
        Me.autoplay_enabled.BackColor = System.Drawing.Color.Transparent
        Me.autoplay_enabled.Image = CType(resources.GetObject("autoplay_enabled.Image"), System.Drawing.Image)
        Me.autoplay_enabled.Location = New System.Drawing.Point(723, 228)
        Me.autoplay_enabled.Name = "autoplay_enabled"
        Me.autoplay_enabled.Size = New System.Drawing.Size(135, 26)
        Me.autoplay_enabled.TabIndex = 636
        Me.autoplay_enabled.TabStop = False
        '
        'autoplay_gotfocus
        '
        Me.autoplay_gotfocus.BackColor = System.Drawing.Color.Transparent
        Me.autoplay_gotfocus.Image = CType(resources.GetObject("autoplay_gotfocus.Image"), System.Drawing.Image)
        Me.autoplay_gotfocus.Location = New System.Drawing.Point(723, 260)
        Me.autoplay_gotfocus.Name = "autoplay_gotfocus"
        Me.autoplay_gotfocus.Size = New System.Drawing.Size(135, 26)
        Me.autoplay_gotfocus.TabIndex = 637
        Me.autoplay_gotfocus.TabStop = False
        '
        'autoplay_disabled
        '
        Me.autoplay_disabled.BackColor = System.Drawing.Color.Transparent
        Me.autoplay_disabled.Image = CType(resources.GetObject("autoplay_disabled.Image"), System.Drawing.Image)
        Me.autoplay_disabled.Location = New System.Drawing.Point(723, 292)
        Me.autoplay_disabled.Name = "autoplay_disabled"
        Me.autoplay_disabled.Size = New System.Drawing.Size(135, 26)
        Me.autoplay_disabled.TabIndex = 638
        Me.autoplay_disabled.TabStop = False
        '
        'graphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(902, 632)
        Me.Controls.Add(Me.autoplay_disabled)
        Me.Controls.Add(Me.autoplay_gotfocus)
        Me.Controls.Add(Me.autoplay_enabled)
        Me.Controls.Add(Me.pb_moves_gotfocus)
        Me.Controls.Add(Me.pb_moves_disabled)
        Me.Controls.Add(Me.pb_moves_enabled)
        Me.Controls.Add(Me.pb_ghost)
        Me.Controls.Add(Me.pb_dice_1)
        Me.Controls.Add(Me.pb_dice_2)
        Me.Controls.Add(Me.pb_dice_3)
        Me.Controls.Add(Me.pb_dice_4)
        Me.Controls.Add(Me.pb_dice_5)
        Me.Controls.Add(Me.pb_dice_6)
        Me.Controls.Add(Me.dice_gif)
        Me.Controls.Add(Me.pb_cast_gotfocus)
        Me.Controls.Add(Me.pb_cast_disabled)
        Me.Controls.Add(Me.pb_cast_enabled)
        Me.Controls.Add(Me.Dice_Panel)
        Me.Controls.Add(Me.pb_rollback_gotfocus)
        Me.Controls.Add(Me.pb_rollback_active)
        Me.Controls.Add(Me.pb_rollback_inactive)
        Me.Controls.Add(Me.pb_new_game_gotfocus)
        Me.Controls.Add(Me.pb_new_game_active)
        Me.Controls.Add(Me.pb_yield_active)
        Me.Controls.Add(Me.pb_yield_gotfocus)
        Me.Controls.Add(Me.pb_draw_active)
        Me.Controls.Add(Me.pb_draw_gotfocus)
        Me.Controls.Add(Me.pb_draw_inactive)
        Me.Controls.Add(Me.pb_yield_inactive)
        Me.Controls.Add(Me.pb_grey_75)
        Me.Controls.Add(Me.pb_green_75)
        Me.Controls.Add(Me.pb_yellow_75)
        Me.Controls.Add(Me.pb_yellow_pointed)
        Me.Controls.Add(Me.pb_green_pointed)
        Me.Controls.Add(Me.pb_pointer)
        Me.Controls.Add(Me.pb_green)
        Me.Controls.Add(Me.pb_yellow)
        Me.Name = "graphics"
        Me.Text = "graphics"
        CType(Me.pb_yellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pointer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_pointed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_pointed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_grey_75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_rollback_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_rollback_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_rollback_inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yield_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yield_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_draw_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_draw_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_draw_inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yield_inactive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Dice_Panel.ResumeLayout(False)
        Me.Dice_Panel.PerformLayout()
        CType(Me.pb_cast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_curr_player, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_gif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_ghost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_moves_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_moves_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_moves_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.autoplay_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.autoplay_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.autoplay_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pb_yellow As System.Windows.Forms.PictureBox
    Friend WithEvents pb_green As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pointer As System.Windows.Forms.PictureBox
    Friend WithEvents pb_green_pointed As System.Windows.Forms.PictureBox
    Friend WithEvents pb_yellow_pointed As System.Windows.Forms.PictureBox
    Friend WithEvents pb_green_75 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_yellow_75 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_grey_75 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_rollback_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_rollback_active As System.Windows.Forms.PictureBox
    Friend WithEvents pb_rollback_inactive As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_active As System.Windows.Forms.PictureBox
    Friend WithEvents pb_yield_active As System.Windows.Forms.PictureBox
    Friend WithEvents pb_yield_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_draw_active As System.Windows.Forms.PictureBox
    Friend WithEvents pb_draw_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_draw_inactive As System.Windows.Forms.PictureBox
    Friend WithEvents pb_yield_inactive As System.Windows.Forms.PictureBox
    Friend WithEvents Dice_Panel As System.Windows.Forms.Panel
    Friend WithEvents txt_info As System.Windows.Forms.TextBox
    Friend WithEvents pb_curr_player As System.Windows.Forms.PictureBox
    Friend WithEvents Die1 As System.Windows.Forms.PictureBox
    Friend WithEvents Die2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents pb_dice_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_6 As System.Windows.Forms.PictureBox
    Friend WithEvents dice_gif As System.Windows.Forms.PictureBox
    Friend WithEvents pb_ghost As System.Windows.Forms.PictureBox
    Friend WithEvents pb_moves_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_moves_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_moves_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents autoplay_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents autoplay_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents autoplay_disabled As System.Windows.Forms.PictureBox
End Class
