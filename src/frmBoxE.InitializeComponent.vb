Partial Public Class frmBoxE
    Inherits System.Windows.Forms.Form

#Region "Initialize Controls"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBoxE))
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.statusMakeBonus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusCardTotald = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusTimerInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblGameName = New System.Windows.Forms.Label()
        Me.mnuPlaySounds = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVisitTheHighScoreWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegistration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRules = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGameOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.HighScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrLogoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuJumble = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPlayfullscreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelectBackgroundImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowBackgroundImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrGameTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblRound = New System.Windows.Forms.Label()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.lblHighScore = New System.Windows.Forms.Label()
        Me.TimerBar = New System.Windows.Forms.ProgressBar()
        Me.cmdPlay = New System.Windows.Forms.Button()
        Me.lblTimeRemaining = New System.Windows.Forms.Label()
        Me.lblZalbeVanPresents = New System.Windows.Forms.Label()
        Me.lblPartOf = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.tmrScoreMessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.tmrStartBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.tmrEndBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSmileyTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblGridSize = New System.Windows.Forms.Label()
        Me.PlayingSurface = New System.Windows.Forms.PictureBox()
        Me.lblScoreForNextRound = New System.Windows.Forms.Label()
        Me.lblGroupValue = New System.Windows.Forms.Label()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdJumble = New System.Windows.Forms.Button()
        Me.cmdTakeScore = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.tmrAutoJumble = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.picBox1 = New System.Windows.Forms.PictureBox()
        Me.picBox2 = New System.Windows.Forms.PictureBox()
        Me.picBox3 = New System.Windows.Forms.PictureBox()
        Me.picBox4 = New System.Windows.Forms.PictureBox()
        Me.picBox5 = New System.Windows.Forms.PictureBox()
        Me.picBox6 = New System.Windows.Forms.PictureBox()
        Me.picBox7 = New System.Windows.Forms.PictureBox()
        Me.picBox8 = New System.Windows.Forms.PictureBox()
        Me.picBox9 = New System.Windows.Forms.PictureBox()
        Me.picBox10 = New System.Windows.Forms.PictureBox()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblGameTip = New System.Windows.Forms.Label()
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayingSurface, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusMakeBonus, Me.statusCardTotald, Me.statusTimerInfo})
        Me.StatusBar.Location = New System.Drawing.Point(0, 550)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(794, 22)
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 995
        Me.StatusBar.Text = "statusTimerInfo"
        '
        'statusMakeBonus
        '
        Me.statusMakeBonus.BackColor = System.Drawing.SystemColors.Control
        Me.statusMakeBonus.Margin = New System.Windows.Forms.Padding(0, 3, 15, 2)
        Me.statusMakeBonus.Name = "statusMakeBonus"
        Me.statusMakeBonus.Size = New System.Drawing.Size(intDefaultTimeBonus, 17)
        Me.statusMakeBonus.Text = "statusMakeBonus"
        '
        'statusCardTotald
        '
        Me.statusCardTotald.BackColor = System.Drawing.SystemColors.Control
        Me.statusCardTotald.Name = "statusCardTotald"
        Me.statusCardTotald.Size = New System.Drawing.Size(89, 17)
        Me.statusCardTotald.Text = "statusCardTotal"
        Me.statusCardTotald.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'statusTimerInfo
        '
        Me.statusTimerInfo.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.statusTimerInfo.Name = "statusTimerInfo"
        Me.statusTimerInfo.Size = New System.Drawing.Size(575, 17)
        Me.statusTimerInfo.Spring = True
        Me.statusTimerInfo.Text = "statusTimerInfo"
        Me.statusTimerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGameName
        '
        Me.lblGameName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGameName.BackColor = System.Drawing.Color.Transparent
        Me.lblGameName.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameName.ForeColor = System.Drawing.Color.Blue
        Me.lblGameName.Location = New System.Drawing.Point(9, 76)
        Me.lblGameName.Name = "lblGameName"
        Me.lblGameName.Size = New System.Drawing.Size(765, 51)
        Me.lblGameName.TabIndex = 954
        Me.lblGameName.Text = "lblGameName"
        '
        'mnuPlaySounds
        '
        Me.mnuPlaySounds.Name = "mnuPlaySounds"
        Me.mnuPlaySounds.Size = New System.Drawing.Size(217, 22)
        Me.mnuPlaySounds.Text = "&Play Sounds"
        '
        'mnuVisitTheHighScoreWebSite
        '
        Me.mnuVisitTheHighScoreWebSite.Name = "mnuVisitTheHighScoreWebSite"
        Me.mnuVisitTheHighScoreWebSite.Size = New System.Drawing.Size(235, 22)
        Me.mnuVisitTheHighScoreWebSite.Text = "Visit the High Score &Web Site..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(214, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegistration, Me.mnuRules, Me.ToolStripSeparator1, Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "H&elp"
        '
        'mnuRegistration
        '
        Me.mnuRegistration.Name = "mnuRegistration"
        Me.mnuRegistration.Size = New System.Drawing.Size(146, 22)
        Me.mnuRegistration.Text = "&Registration..."
        '
        'mnuRules
        '
        Me.mnuRules.Name = "mnuRules"
        Me.mnuRules.Size = New System.Drawing.Size(146, 22)
        Me.mnuRules.Text = "R&ules..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(146, 22)
        Me.mnuAbout.Text = "&About..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'mnuGameOptions
        '
        Me.mnuGameOptions.Name = "mnuGameOptions"
        Me.mnuGameOptions.Size = New System.Drawing.Size(217, 22)
        Me.mnuGameOptions.Text = "&Game Options..."
        '
        'mnuViewHighScores
        '
        Me.mnuViewHighScores.Name = "mnuViewHighScores"
        Me.mnuViewHighScores.Size = New System.Drawing.Size(235, 22)
        Me.mnuViewHighScores.Text = "&View High Scores..."
        '
        'HighScoresToolStripMenuItem
        '
        Me.HighScoresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClearHighScores, Me.mnuViewHighScores, Me.ToolStripSeparator3, Me.mnuVisitTheHighScoreWebSite})
        Me.HighScoresToolStripMenuItem.Name = "HighScoresToolStripMenuItem"
        Me.HighScoresToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.HighScoresToolStripMenuItem.Text = "&High Scores"
        '
        'mnuClearHighScores
        '
        Me.mnuClearHighScores.Name = "mnuClearHighScores"
        Me.mnuClearHighScores.Size = New System.Drawing.Size(235, 22)
        Me.mnuClearHighScores.Text = "&Clear High Scores..."
        '
        'tmrLogoTimer
        '
        Me.tmrLogoTimer.Enabled = True
        Me.tmrLogoTimer.Interval = 50
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameToolStripMenuItem1, Me.GameToolStripMenuItem, Me.HighScoresToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(794, 24)
        Me.MenuStrip1.TabIndex = 994
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GameToolStripMenuItem1
        '
        Me.GameToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlay, Me.mnuJumble, Me.mnuPause, Me.ToolStripSeparator2, Me.mnuSaveFile, Me.mnuOpenFile, Me.ToolStripSeparator5, Me.mnuExit})
        Me.GameToolStripMenuItem1.Name = "GameToolStripMenuItem1"
        Me.GameToolStripMenuItem1.Size = New System.Drawing.Size(50, 20)
        Me.GameToolStripMenuItem1.Text = "&Game"
        '
        'mnuPlay
        '
        Me.mnuPlay.Name = "mnuPlay"
        Me.mnuPlay.Size = New System.Drawing.Size(178, 22)
        Me.mnuPlay.Text = "&Play"
        '
        'mnuJumble
        '
        Me.mnuJumble.Enabled = False
        Me.mnuJumble.Name = "mnuJumble"
        Me.mnuJumble.Size = New System.Drawing.Size(178, 22)
        Me.mnuJumble.Text = "&Jumble"
        '
        'mnuPause
        '
        Me.mnuPause.Enabled = False
        Me.mnuPause.Name = "mnuPause"
        Me.mnuPause.Size = New System.Drawing.Size(178, 22)
        Me.mnuPause.Text = "Pau&se"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(175, 6)
        '
        'mnuSaveFile
        '
        Me.mnuSaveFile.Enabled = False
        Me.mnuSaveFile.Name = "mnuSaveFile"
        Me.mnuSaveFile.Size = New System.Drawing.Size(178, 22)
        Me.mnuSaveFile.Text = "Sa&ve last game..."
        '
        'mnuOpenFile
        '
        Me.mnuOpenFile.Name = "mnuOpenFile"
        Me.mnuOpenFile.Size = New System.Drawing.Size(178, 22)
        Me.mnuOpenFile.Text = "&Open saved game..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(175, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(178, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'GameToolStripMenuItem
        '
        Me.GameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlaySounds, Me.ToolStripSeparator6, Me.mnuPlayfullscreen, Me.ToolStripSeparator4, Me.mnuGameOptions, Me.ToolStripSeparator7, Me.mnuSelectBackgroundImage, Me.mnuShowBackgroundImage})
        Me.GameToolStripMenuItem.Name = "GameToolStripMenuItem"
        Me.GameToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.GameToolStripMenuItem.Text = "&Options"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(214, 6)
        '
        'mnuPlayfullscreen
        '
        Me.mnuPlayfullscreen.Name = "mnuPlayfullscreen"
        Me.mnuPlayfullscreen.Size = New System.Drawing.Size(217, 22)
        Me.mnuPlayfullscreen.Text = "Play &Fullscreen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(214, 6)
        '
        'mnuSelectBackgroundImage
        '
        Me.mnuSelectBackgroundImage.Name = "mnuSelectBackgroundImage"
        Me.mnuSelectBackgroundImage.Size = New System.Drawing.Size(217, 22)
        Me.mnuSelectBackgroundImage.Text = "&Select background image..."
        '
        'mnuShowBackgroundImage
        '
        Me.mnuShowBackgroundImage.Checked = True
        Me.mnuShowBackgroundImage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuShowBackgroundImage.Name = "mnuShowBackgroundImage"
        Me.mnuShowBackgroundImage.Size = New System.Drawing.Size(217, 22)
        Me.mnuShowBackgroundImage.Text = "&Show background image"
        '
        'tmrGameTimer
        '
        Me.tmrGameTimer.Interval = intDefaultClearAColumnPoints
        '
        'lblRound
        '
        Me.lblRound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRound.BackColor = System.Drawing.Color.Transparent
        Me.lblRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound.ForeColor = System.Drawing.Color.Lime
        Me.lblRound.Location = New System.Drawing.Point(683, 433)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(111, 18)
        Me.lblRound.TabIndex = 977
        Me.lblRound.Text = "lblRound"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRound.Visible = False
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(691, 107)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(93, 81)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 966
        Me.picDecorative1.TabStop = False
        Me.picDecorative1.Visible = False
        '
        'lblScore
        '
        Me.lblScore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScore.BackColor = System.Drawing.Color.Transparent
        Me.lblScore.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.Lime
        Me.lblScore.Location = New System.Drawing.Point(475, 30)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(237, 20)
        Me.lblScore.TabIndex = 965
        Me.lblScore.Text = "lblScore"
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScore.Visible = False
        '
        'lblHighScore
        '
        Me.lblHighScore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHighScore.BackColor = System.Drawing.Color.Transparent
        Me.lblHighScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblHighScore.Location = New System.Drawing.Point(476, 52)
        Me.lblHighScore.Name = "lblHighScore"
        Me.lblHighScore.Size = New System.Drawing.Size(241, 20)
        Me.lblHighScore.TabIndex = 964
        Me.lblHighScore.Text = "lblHighScore"
        Me.lblHighScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHighScore.Visible = False
        '
        'TimerBar
        '
        Me.TimerBar.BackColor = System.Drawing.SystemColors.Control
        Me.TimerBar.Location = New System.Drawing.Point(8, intDefaultTimeLimit)
        Me.TimerBar.MarqueeAnimationSpeed = 1000
        Me.TimerBar.Maximum = 90
        Me.TimerBar.Name = "TimerBar"
        Me.TimerBar.Size = New System.Drawing.Size(405, 10)
        Me.TimerBar.Step = 1
        Me.TimerBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.TimerBar.TabIndex = 963
        Me.TimerBar.Visible = False
        '
        'cmdPlay
        '
        Me.cmdPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlay.Location = New System.Drawing.Point(691, 210)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(89, 37)
        Me.cmdPlay.TabIndex = 958
        Me.cmdPlay.Text = "cmdPlay"
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'lblTimeRemaining
        '
        Me.lblTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemaining.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
        Me.lblTimeRemaining.Location = New System.Drawing.Point(4, 30)
        Me.lblTimeRemaining.Name = "lblTimeRemaining"
        Me.lblTimeRemaining.Size = New System.Drawing.Size(406, 27)
        Me.lblTimeRemaining.TabIndex = 956
        Me.lblTimeRemaining.Text = "lblTime"
        Me.lblTimeRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTimeRemaining.Visible = False
        '
        'lblZalbeVanPresents
        '
        Me.lblZalbeVanPresents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblZalbeVanPresents.BackColor = System.Drawing.Color.Transparent
        Me.lblZalbeVanPresents.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZalbeVanPresents.ForeColor = System.Drawing.SystemColors.Info
        Me.lblZalbeVanPresents.Location = New System.Drawing.Point(9, 50)
        Me.lblZalbeVanPresents.Name = "lblZalbeVanPresents"
        Me.lblZalbeVanPresents.Size = New System.Drawing.Size(287, 20)
        Me.lblZalbeVanPresents.TabIndex = 955
        Me.lblZalbeVanPresents.Text = "lblZalbeVanPresents"
        '
        'lblPartOf
        '
        Me.lblPartOf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartOf.BackColor = System.Drawing.Color.Transparent
        Me.lblPartOf.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartOf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPartOf.Location = New System.Drawing.Point(9, 127)
        Me.lblPartOf.Name = "lblPartOf"
        Me.lblPartOf.Size = New System.Drawing.Size(422, 20)
        Me.lblPartOf.TabIndex = 967
        Me.lblPartOf.Text = "lblPartOf"
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Info
        Me.lblMessage.Location = New System.Drawing.Point(201, 235)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(314, 104)
        Me.lblMessage.TabIndex = 957
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMessage.Visible = False
        '
        'tmrScoreMessageTimer
        '
        Me.tmrScoreMessageTimer.Interval = intDefaultClearAColumnPoints
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'tmrStartBlinkTimer
        '
        Me.tmrStartBlinkTimer.Interval = 5000
        '
        'tmrSmileyTimer
        '
        Me.tmrSmileyTimer.Interval = intDefaultClearAColumnPoints
        '
        'lblGridSize
        '
        Me.lblGridSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGridSize.AutoSize = True
        Me.lblGridSize.BackColor = System.Drawing.Color.Transparent
        Me.lblGridSize.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGridSize.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblGridSize.Location = New System.Drawing.Point(10, 468)
        Me.lblGridSize.Name = "lblGridSize"
        Me.lblGridSize.Size = New System.Drawing.Size(70, 18)
        Me.lblGridSize.TabIndex = 997
        Me.lblGridSize.Text = "lblGridSize"
        Me.lblGridSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGridSize.Visible = False
        '
        'PlayingSurface
        '
        Me.PlayingSurface.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlayingSurface.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PlayingSurface.Location = New System.Drawing.Point(8, 80)
        Me.PlayingSurface.Name = "PlayingSurface"
        Me.PlayingSurface.Size = New System.Drawing.Size(669, 388)
        Me.PlayingSurface.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PlayingSurface.TabIndex = 996
        Me.PlayingSurface.TabStop = False
        Me.PlayingSurface.Visible = False
        '
        'lblScoreForNextRound
        '
        Me.lblScoreForNextRound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblScoreForNextRound.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreForNextRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblScoreForNextRound.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblScoreForNextRound.Location = New System.Drawing.Point(413, 468)
        Me.lblScoreForNextRound.Name = "lblScoreForNextRound"
        Me.lblScoreForNextRound.Size = New System.Drawing.Size(264, 18)
        Me.lblScoreForNextRound.TabIndex = 998
        Me.lblScoreForNextRound.Text = "lblScoreForNextRound"
        Me.lblScoreForNextRound.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScoreForNextRound.Visible = False
        '
        'lblGroupValue
        '
        Me.lblGroupValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupValue.AutoSize = True
        Me.lblGroupValue.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupValue.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblGroupValue.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblGroupValue.Location = New System.Drawing.Point(10, 492)
        Me.lblGroupValue.Name = "lblGroupValue"
        Me.lblGroupValue.Size = New System.Drawing.Size(86, 18)
        Me.lblGroupValue.TabIndex = 1000
        Me.lblGroupValue.Text = "lblGroupValue"
        Me.lblGroupValue.Visible = False
        '
        'cmdPause
        '
        Me.cmdPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPause.Enabled = False
        Me.cmdPause.Location = New System.Drawing.Point(691, 297)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(89, 37)
        Me.cmdPause.TabIndex = 1002
        Me.cmdPause.Text = "cmdPause"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'cmdJumble
        '
        Me.cmdJumble.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdJumble.Enabled = False
        Me.cmdJumble.Location = New System.Drawing.Point(691, 255)
        Me.cmdJumble.Name = "cmdJumble"
        Me.cmdJumble.Size = New System.Drawing.Size(89, 37)
        Me.cmdJumble.TabIndex = 1003
        Me.cmdJumble.Text = "cmdJumble"
        Me.cmdJumble.UseVisualStyleBackColor = True
        '
        'cmdTakeScore
        '
        Me.cmdTakeScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTakeScore.Enabled = False
        Me.cmdTakeScore.Location = New System.Drawing.Point(691, 339)
        Me.cmdTakeScore.Name = "cmdTakeScore"
        Me.cmdTakeScore.Size = New System.Drawing.Size(89, 37)
        Me.cmdTakeScore.TabIndex = 1004
        Me.cmdTakeScore.Text = "cmdTakeScore"
        Me.cmdTakeScore.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(691, 381)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(89, 37)
        Me.cmdExit.TabIndex = 1005
        Me.cmdExit.Text = "cmdExit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'tmrAutoJumble
        '
        Me.tmrAutoJumble.Interval = 1500
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblInfo.Location = New System.Drawing.Point(413, 492)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(264, 18)
        Me.lblInfo.TabIndex = 1001
        Me.lblInfo.Text = "lblInfo"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblInfo.Visible = False
        '
        'picBox1
        '
        Me.picBox1.Image = CType(resources.GetObject("picBox1.Image"), System.Drawing.Image)
        Me.picBox1.Location = New System.Drawing.Point(521, 173)
        Me.picBox1.Name = "picBox1"
        Me.picBox1.Size = New System.Drawing.Size(125, 125)
        Me.picBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox1.TabIndex = 1006
        Me.picBox1.TabStop = False
        '
        'picBox2
        '
        Me.picBox2.Image = CType(resources.GetObject("picBox2.Image"), System.Drawing.Image)
        Me.picBox2.Location = New System.Drawing.Point(27, 317)
        Me.picBox2.Name = "picBox2"
        Me.picBox2.Size = New System.Drawing.Size(125, 125)
        Me.picBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox2.TabIndex = 1007
        Me.picBox2.TabStop = False
        '
        'picBox3
        '
        Me.picBox3.Image = CType(resources.GetObject("picBox3.Image"), System.Drawing.Image)
        Me.picBox3.Location = New System.Drawing.Point(43, 176)
        Me.picBox3.Name = "picBox3"
        Me.picBox3.Size = New System.Drawing.Size(125, 125)
        Me.picBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox3.TabIndex = 1008
        Me.picBox3.TabStop = False
        '
        'picBox4
        '
        Me.picBox4.Image = CType(resources.GetObject("picBox4.Image"), System.Drawing.Image)
        Me.picBox4.Location = New System.Drawing.Point(146, 255)
        Me.picBox4.Name = "picBox4"
        Me.picBox4.Size = New System.Drawing.Size(150, 150)
        Me.picBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox4.TabIndex = 1009
        Me.picBox4.TabStop = False
        '
        'picBox5
        '
        Me.picBox5.Image = CType(resources.GetObject("picBox5.Image"), System.Drawing.Image)
        Me.picBox5.Location = New System.Drawing.Point(244, 210)
        Me.picBox5.Name = "picBox5"
        Me.picBox5.Size = New System.Drawing.Size(187, 188)
        Me.picBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox5.TabIndex = 1010
        Me.picBox5.TabStop = False
        '
        'picBox6
        '
        Me.picBox6.Image = CType(resources.GetObject("picBox6.Image"), System.Drawing.Image)
        Me.picBox6.Location = New System.Drawing.Point(327, 219)
        Me.picBox6.Name = "picBox6"
        Me.picBox6.Size = New System.Drawing.Size(137, 138)
        Me.picBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox6.TabIndex = 1011
        Me.picBox6.TabStop = False
        '
        'picBox7
        '
        Me.picBox7.Image = CType(resources.GetObject("picBox7.Image"), System.Drawing.Image)
        Me.picBox7.Location = New System.Drawing.Point(156, 97)
        Me.picBox7.Name = "picBox7"
        Me.picBox7.Size = New System.Drawing.Size(150, 150)
        Me.picBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox7.TabIndex = 1012
        Me.picBox7.TabStop = False
        '
        'picBox8
        '
        Me.picBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBox8.Image = My.Resources.Resources.PlumBox
        Me.picBox8.Location = New System.Drawing.Point(260, 80)
        Me.picBox8.Name = "picBox8"
        Me.picBox8.Size = New System.Drawing.Size(167, 167)
        Me.picBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox8.TabIndex = 1013
        Me.picBox8.TabStop = False
        '
        'picBox9
        '
        Me.picBox9.Image = CType(resources.GetObject("picBox9.Image"), System.Drawing.Image)
        Me.picBox9.Location = New System.Drawing.Point(43, 95)
        Me.picBox9.Name = "picBox9"
        Me.picBox9.Size = New System.Drawing.Size(112, 113)
        Me.picBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox9.TabIndex = 1014
        Me.picBox9.TabStop = False
        '
        'picBox10
        '
        Me.picBox10.Image = CType(resources.GetObject("picBox10.Image"), System.Drawing.Image)
        Me.picBox10.Location = New System.Drawing.Point(452, 95)
        Me.picBox10.Name = "picBox10"
        Me.picBox10.Size = New System.Drawing.Size(87, 88)
        Me.picBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox10.TabIndex = 1015
        Me.picBox10.TabStop = False
        '
        'lblTip
        '
        Me.lblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTip.Location = New System.Drawing.Point(61, 520)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(719, 20)
        Me.lblTip.TabIndex = 1017
        Me.lblTip.Text = "lblTip"
        '
        'lblGameTip
        '
        Me.lblGameTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGameTip.BackColor = System.Drawing.Color.Transparent
        Me.lblGameTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGameTip.Location = New System.Drawing.Point(4, 520)
        Me.lblGameTip.Name = "lblGameTip"
        Me.lblGameTip.Size = New System.Drawing.Size(51, 20)
        Me.lblGameTip.TabIndex = 1016
        Me.lblGameTip.Text = "lblGameTip"
        Me.lblGameTip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmBoxE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.Controls.Add(Me.TimerBar)
        Me.Controls.Add(Me.lblTimeRemaining)
        Me.Controls.Add(Me.picBox10)
        Me.Controls.Add(Me.picBox9)
        Me.Controls.Add(Me.picBox8)
        Me.Controls.Add(Me.picBox7)
        Me.Controls.Add(Me.picBox6)
        Me.Controls.Add(Me.picBox5)
        Me.Controls.Add(Me.picBox4)
        Me.Controls.Add(Me.picBox3)
        Me.Controls.Add(Me.picBox2)
        Me.Controls.Add(Me.picBox1)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.PlayingSurface)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdTakeScore)
        Me.Controls.Add(Me.cmdJumble)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblGroupValue)
        Me.Controls.Add(Me.lblScoreForNextRound)
        Me.Controls.Add(Me.lblGridSize)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.lblGameName)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblHighScore)
        Me.Controls.Add(Me.cmdPlay)
        Me.Controls.Add(Me.lblZalbeVanPresents)
        Me.Controls.Add(Me.lblPartOf)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.lblGameTip)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmBoxE"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBoxE"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayingSurface, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
