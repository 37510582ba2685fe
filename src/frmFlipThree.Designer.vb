Partial Class frmFlipThree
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlipThree))
        Me.statusMakeBonus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuRules = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegistration = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pile1 = New System.Windows.Forms.PictureBox()
        Me.tmrLogoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Pile2 = New System.Windows.Forms.PictureBox()
        Me.Pile3 = New System.Windows.Forms.PictureBox()
        Me.lblRemaining = New System.Windows.Forms.Label()
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.tmrGameTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEndBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mnuVisitTheHighScoreWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoldenRod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.statusCardTotald = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusTimerInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuBlueCheckers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAstronaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIsland = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMagenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClouds = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSandDune = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFish = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTurquoise = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlaySounds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGameOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.HighScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpCard1a = New System.Windows.Forms.PictureBox()
        Me.UpCard2a = New System.Windows.Forms.PictureBox()
        Me.UpCard3a = New System.Windows.Forms.PictureBox()
        Me.UpCard4a = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen3 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen5 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen4 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen2 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen1 = New System.Windows.Forms.PictureBox()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.tmrWildTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblHighScore = New System.Windows.Forms.Label()
        Me.TimerBar = New System.Windows.Forms.ProgressBar()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdPlay = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblTimeRemaining = New System.Windows.Forms.Label()
        Me.lblZalbeVanPresents = New System.Windows.Forms.Label()
        Me.lblGameName = New System.Windows.Forms.Label()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.lblPartOf = New System.Windows.Forms.Label()
        Me.Deck1 = New System.Windows.Forms.PictureBox()
        Me.Deck2 = New System.Windows.Forms.PictureBox()
        Me.Deck3 = New System.Windows.Forms.PictureBox()
        Me.Deck4 = New System.Windows.Forms.PictureBox()
        Me.Deck5 = New System.Windows.Forms.PictureBox()
        Me.Deck6 = New System.Windows.Forms.PictureBox()
        Me.Deck7 = New System.Windows.Forms.PictureBox()
        Me.Deck8 = New System.Windows.Forms.PictureBox()
        Me.Deck9 = New System.Windows.Forms.PictureBox()
        Me.Deck10 = New System.Windows.Forms.PictureBox()
        Me.Deck11 = New System.Windows.Forms.PictureBox()
        Me.Deck12 = New System.Windows.Forms.PictureBox()
        Me.Deck13 = New System.Windows.Forms.PictureBox()
        Me.Deck14 = New System.Windows.Forms.PictureBox()
        Me.Deck15 = New System.Windows.Forms.PictureBox()
        Me.Deck16 = New System.Windows.Forms.PictureBox()
        Me.Deck17 = New System.Windows.Forms.PictureBox()
        Me.Deck18 = New System.Windows.Forms.PictureBox()
        Me.Deck19 = New System.Windows.Forms.PictureBox()
        Me.Deck20 = New System.Windows.Forms.PictureBox()
        Me.Deck21 = New System.Windows.Forms.PictureBox()
        Me.Deck22 = New System.Windows.Forms.PictureBox()
        Me.Deck23 = New System.Windows.Forms.PictureBox()
        Me.Deck24 = New System.Windows.Forms.PictureBox()
        Me.Deck25 = New System.Windows.Forms.PictureBox()
        Me.Deck26 = New System.Windows.Forms.PictureBox()
        Me.Deck27 = New System.Windows.Forms.PictureBox()
        Me.Deck28 = New System.Windows.Forms.PictureBox()
        Me.Deck29 = New System.Windows.Forms.PictureBox()
        Me.Deck30 = New System.Windows.Forms.PictureBox()
        Me.Deck31 = New System.Windows.Forms.PictureBox()
        Me.Deck32 = New System.Windows.Forms.PictureBox()
        Me.Deck33 = New System.Windows.Forms.PictureBox()
        Me.Deck34 = New System.Windows.Forms.PictureBox()
        Me.Deck35 = New System.Windows.Forms.PictureBox()
        Me.Deck36 = New System.Windows.Forms.PictureBox()
        Me.Deck37 = New System.Windows.Forms.PictureBox()
        Me.Deck38 = New System.Windows.Forms.PictureBox()
        Me.Deck39 = New System.Windows.Forms.PictureBox()
        Me.Deck40 = New System.Windows.Forms.PictureBox()
        Me.Deck41 = New System.Windows.Forms.PictureBox()
        Me.Deck42 = New System.Windows.Forms.PictureBox()
        Me.Deck43 = New System.Windows.Forms.PictureBox()
        Me.Deck44 = New System.Windows.Forms.PictureBox()
        Me.Deck45 = New System.Windows.Forms.PictureBox()
        Me.Deck46 = New System.Windows.Forms.PictureBox()
        Me.Deck47 = New System.Windows.Forms.PictureBox()
        Me.Deck48 = New System.Windows.Forms.PictureBox()
        Me.Deck49 = New System.Windows.Forms.PictureBox()
        Me.Deck50 = New System.Windows.Forms.PictureBox()
        Me.Deck51 = New System.Windows.Forms.PictureBox()
        Me.Deck52 = New System.Windows.Forms.PictureBox()
        Me.UpCard1b = New System.Windows.Forms.PictureBox()
        Me.UpCard2b = New System.Windows.Forms.PictureBox()
        Me.UpCard3b = New System.Windows.Forms.PictureBox()
        Me.UpCard4b = New System.Windows.Forms.PictureBox()
        Me.UpCard1c = New System.Windows.Forms.PictureBox()
        Me.UpCard2c = New System.Windows.Forms.PictureBox()
        Me.UpCard3c = New System.Windows.Forms.PictureBox()
        Me.UpCard4c = New System.Windows.Forms.PictureBox()
        Me.cmdTakeScore = New System.Windows.Forms.Button()
        Me.UpCard1 = New System.Windows.Forms.PictureBox()
        Me.lblScoreMessage = New System.Windows.Forms.Label()
        Me.tmrFlushTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblRuns = New System.Windows.Forms.Label()
        Me.lblTriples = New System.Windows.Forms.Label()
        Me.lblFlush = New System.Windows.Forms.Label()
        Me.tmrSmileyTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblGameTip = New System.Windows.Forms.Label()
        Me.Deck0 = New System.Windows.Forms.PictureBox()
        CType(Me.Pile1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pile2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pile3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Deck1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard1b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard2b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard3b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard4b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard1c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard2c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard3c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard4c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'statusMakeBonus
        '
        Me.statusMakeBonus.BackColor = System.Drawing.SystemColors.Control
        Me.statusMakeBonus.Margin = New System.Windows.Forms.Padding(0, 3, 15, 2)
        Me.statusMakeBonus.Name = "statusMakeBonus"
        Me.statusMakeBonus.Size = New System.Drawing.Size(100, 17)
        Me.statusMakeBonus.Text = "statusMakeBonus"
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
        'mnuRegistration
        '
        Me.mnuRegistration.Name = "mnuRegistration"
        Me.mnuRegistration.Size = New System.Drawing.Size(146, 22)
        Me.mnuRegistration.Text = "&Registration..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegistration, Me.mnuRules, Me.ToolStripSeparator1, Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "H&elp"
        '
        'Pile1
        '
        Me.Pile1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pile1.BackColor = System.Drawing.Color.Transparent
        Me.Pile1.Location = New System.Drawing.Point(239, 38)
        Me.Pile1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Pile1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Pile1.Name = "Pile1"
        Me.Pile1.Size = New System.Drawing.Size(78, 109)
        Me.Pile1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pile1.TabIndex = 472
        Me.Pile1.TabStop = False
        Me.Pile1.Visible = False
        '
        'tmrLogoTimer
        '
        Me.tmrLogoTimer.Enabled = True
        Me.tmrLogoTimer.Interval = 50
        '
        'Pile2
        '
        Me.Pile2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pile2.BackColor = System.Drawing.Color.Transparent
        Me.Pile2.Location = New System.Drawing.Point(357, 38)
        Me.Pile2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Pile2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Pile2.Name = "Pile2"
        Me.Pile2.Size = New System.Drawing.Size(78, 109)
        Me.Pile2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pile2.TabIndex = 473
        Me.Pile2.TabStop = False
        Me.Pile2.Visible = False
        '
        'Pile3
        '
        Me.Pile3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pile3.BackColor = System.Drawing.Color.Transparent
        Me.Pile3.Location = New System.Drawing.Point(475, 38)
        Me.Pile3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Pile3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Pile3.Name = "Pile3"
        Me.Pile3.Size = New System.Drawing.Size(78, 109)
        Me.Pile3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pile3.TabIndex = 474
        Me.Pile3.TabStop = False
        Me.Pile3.Visible = False
        '
        'lblRemaining
        '
        Me.lblRemaining.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRemaining.AutoSize = True
        Me.lblRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblRemaining.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemaining.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblRemaining.Location = New System.Drawing.Point(641, 321)
        Me.lblRemaining.Name = "lblRemaining"
        Me.lblRemaining.Size = New System.Drawing.Size(54, 18)
        Me.lblRemaining.TabIndex = 471
        Me.lblRemaining.Text = "lblCards"
        Me.lblRemaining.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRemaining.Visible = False
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'lblRound
        '
        Me.lblRound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRound.BackColor = System.Drawing.Color.Transparent
        Me.lblRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblRound.Location = New System.Drawing.Point(641, 294)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(122, 20)
        Me.lblRound.TabIndex = 470
        Me.lblRound.Text = "lblRound"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRound.Visible = False
        '
        'tmrGameTimer
        '
        Me.tmrGameTimer.Interval = 500
        '
        'tmrStartBlinkTimer
        '
        Me.tmrStartBlinkTimer.Interval = 5000
        '
        'mnuVisitTheHighScoreWebSite
        '
        Me.mnuVisitTheHighScoreWebSite.Name = "mnuVisitTheHighScoreWebSite"
        Me.mnuVisitTheHighScoreWebSite.Size = New System.Drawing.Size(235, 22)
        Me.mnuVisitTheHighScoreWebSite.Text = "Visit the High Score &Web Site..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'mnuPause
        '
        Me.mnuPause.Enabled = False
        Me.mnuPause.Name = "mnuPause"
        Me.mnuPause.Size = New System.Drawing.Size(178, 22)
        Me.mnuPause.Text = "Pau&se"
        '
        'mnuGoldenRod
        '
        Me.mnuGoldenRod.Name = "mnuGoldenRod"
        Me.mnuGoldenRod.Size = New System.Drawing.Size(195, 22)
        Me.mnuGoldenRod.Text = "Phydeaux's Dog House"
        '
        'mnuPlay
        '
        Me.mnuPlay.Name = "mnuPlay"
        Me.mnuPlay.Size = New System.Drawing.Size(178, 22)
        Me.mnuPlay.Text = "&Play"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(175, 6)
        '
        'statusCardTotald
        '
        Me.statusCardTotald.BackColor = System.Drawing.SystemColors.Control
        Me.statusCardTotald.Name = "statusCardTotald"
        Me.statusCardTotald.Size = New System.Drawing.Size(89, 17)
        Me.statusCardTotald.Text = "statusCardTotal"
        Me.statusCardTotald.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GameToolStripMenuItem1
        '
        Me.GameToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlay, Me.mnuPause, Me.ToolStripSeparator2, Me.mnuSaveFile, Me.mnuOpenFile, Me.ToolStripSeparator5, Me.mnuExit})
        Me.GameToolStripMenuItem1.Name = "GameToolStripMenuItem1"
        Me.GameToolStripMenuItem1.Size = New System.Drawing.Size(50, 20)
        Me.GameToolStripMenuItem1.Text = "&Game"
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
        'statusTimerInfo
        '
        Me.statusTimerInfo.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.statusTimerInfo.Name = "statusTimerInfo"
        Me.statusTimerInfo.Size = New System.Drawing.Size(573, 17)
        Me.statusTimerInfo.Spring = True
        Me.statusTimerInfo.Text = "statusTimerInfo"
        Me.statusTimerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuBlueCheckers
        '
        Me.mnuBlueCheckers.Name = "mnuBlueCheckers"
        Me.mnuBlueCheckers.Size = New System.Drawing.Size(195, 22)
        Me.mnuBlueCheckers.Text = "Blue Checkers"
        '
        'mnuAstronaut
        '
        Me.mnuAstronaut.Name = "mnuAstronaut"
        Me.mnuAstronaut.Size = New System.Drawing.Size(195, 22)
        Me.mnuAstronaut.Text = "Astronaut"
        '
        'mnuIsland
        '
        Me.mnuIsland.Name = "mnuIsland"
        Me.mnuIsland.Size = New System.Drawing.Size(195, 22)
        Me.mnuIsland.Text = "Desert Island"
        '
        'mnuDeck
        '
        Me.mnuDeck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAstronaut, Me.mnuBlueCheckers, Me.mnuIsland, Me.mnuGoldenRod, Me.mnuFrog, Me.mnuMagenta, Me.mnuClouds, Me.mnuRose, Me.mnuSandDune, Me.mnuCar, Me.mnuFish, Me.mnuTurquoise})
        Me.mnuDeck.Name = "mnuDeck"
        Me.mnuDeck.Size = New System.Drawing.Size(159, 22)
        Me.mnuDeck.Text = "&Deck"
        '
        'mnuFrog
        '
        Me.mnuFrog.Name = "mnuFrog"
        Me.mnuFrog.Size = New System.Drawing.Size(195, 22)
        Me.mnuFrog.Text = "Frog"
        '
        'mnuMagenta
        '
        Me.mnuMagenta.Name = "mnuMagenta"
        Me.mnuMagenta.Size = New System.Drawing.Size(195, 22)
        Me.mnuMagenta.Text = "Magenta Pattern"
        '
        'mnuClouds
        '
        Me.mnuClouds.Name = "mnuClouds"
        Me.mnuClouds.Size = New System.Drawing.Size(195, 22)
        Me.mnuClouds.Text = "Puffy Clouds"
        '
        'mnuRose
        '
        Me.mnuRose.Name = "mnuRose"
        Me.mnuRose.Size = New System.Drawing.Size(195, 22)
        Me.mnuRose.Text = "Rose"
        '
        'mnuSandDune
        '
        Me.mnuSandDune.Name = "mnuSandDune"
        Me.mnuSandDune.Size = New System.Drawing.Size(195, 22)
        Me.mnuSandDune.Text = "Sand Dune"
        '
        'mnuCar
        '
        Me.mnuCar.Name = "mnuCar"
        Me.mnuCar.Size = New System.Drawing.Size(195, 22)
        Me.mnuCar.Text = "Toy Cars"
        '
        'mnuFish
        '
        Me.mnuFish.Name = "mnuFish"
        Me.mnuFish.Size = New System.Drawing.Size(195, 22)
        Me.mnuFish.Text = "Tropical Fish"
        '
        'mnuTurquoise
        '
        Me.mnuTurquoise.Name = "mnuTurquoise"
        Me.mnuTurquoise.Size = New System.Drawing.Size(195, 22)
        Me.mnuTurquoise.Text = "Turquoise Pattern"
        '
        'GameToolStripMenuItem
        '
        Me.GameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeck, Me.mnuPlaySounds, Me.ToolStripSeparator4, Me.mnuGameOptions})
        Me.GameToolStripMenuItem.Name = "GameToolStripMenuItem"
        Me.GameToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.GameToolStripMenuItem.Text = "&Options"
        '
        'mnuPlaySounds
        '
        Me.mnuPlaySounds.Name = "mnuPlaySounds"
        Me.mnuPlaySounds.Size = New System.Drawing.Size(159, 22)
        Me.mnuPlaySounds.Text = "&Play Sounds"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(156, 6)
        '
        'mnuGameOptions
        '
        Me.mnuGameOptions.Name = "mnuGameOptions"
        Me.mnuGameOptions.Size = New System.Drawing.Size(159, 22)
        Me.mnuGameOptions.Text = "&Game Options..."
        '
        'mnuClearHighScores
        '
        Me.mnuClearHighScores.Name = "mnuClearHighScores"
        Me.mnuClearHighScores.Size = New System.Drawing.Size(235, 22)
        Me.mnuClearHighScores.Text = "&Clear High Scores..."
        '
        'HighScoresToolStripMenuItem
        '
        Me.HighScoresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClearHighScores, Me.mnuViewHighScores, Me.ToolStripSeparator3, Me.mnuVisitTheHighScoreWebSite})
        Me.HighScoresToolStripMenuItem.Name = "HighScoresToolStripMenuItem"
        Me.HighScoresToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.HighScoresToolStripMenuItem.Text = "&High Scores"
        '
        'mnuViewHighScores
        '
        Me.mnuViewHighScores.Name = "mnuViewHighScores"
        Me.mnuViewHighScores.Size = New System.Drawing.Size(235, 22)
        Me.mnuViewHighScores.Text = "&View High Scores..."
        '
        'UpCard1a
        '
        Me.UpCard1a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard1a.BackColor = System.Drawing.Color.Transparent
        Me.UpCard1a.Location = New System.Drawing.Point(175, 215)
        Me.UpCard1a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard1a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard1a.Name = "UpCard1a"
        Me.UpCard1a.Size = New System.Drawing.Size(78, 109)
        Me.UpCard1a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard1a.TabIndex = 413
        Me.UpCard1a.TabStop = False
        Me.UpCard1a.Visible = False
        '
        'UpCard2a
        '
        Me.UpCard2a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard2a.BackColor = System.Drawing.Color.Transparent
        Me.UpCard2a.Location = New System.Drawing.Point(293, 215)
        Me.UpCard2a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard2a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard2a.Name = "UpCard2a"
        Me.UpCard2a.Size = New System.Drawing.Size(78, 109)
        Me.UpCard2a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard2a.TabIndex = 466
        Me.UpCard2a.TabStop = False
        Me.UpCard2a.Visible = False
        '
        'UpCard3a
        '
        Me.UpCard3a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard3a.BackColor = System.Drawing.Color.Transparent
        Me.UpCard3a.Location = New System.Drawing.Point(411, 215)
        Me.UpCard3a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard3a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard3a.Name = "UpCard3a"
        Me.UpCard3a.Size = New System.Drawing.Size(78, 109)
        Me.UpCard3a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard3a.TabIndex = 467
        Me.UpCard3a.TabStop = False
        Me.UpCard3a.Visible = False
        '
        'UpCard4a
        '
        Me.UpCard4a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard4a.BackColor = System.Drawing.Color.Transparent
        Me.UpCard4a.Location = New System.Drawing.Point(529, 215)
        Me.UpCard4a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard4a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard4a.Name = "UpCard4a"
        Me.UpCard4a.Size = New System.Drawing.Size(78, 109)
        Me.UpCard4a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard4a.TabIndex = 468
        Me.UpCard4a.TabStop = False
        Me.UpCard4a.Visible = False
        '
        'picSplashScreen3
        '
        Me.picSplashScreen3.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen3.Image = CType(resources.GetObject("picSplashScreen3.Image"), System.Drawing.Image)
        Me.picSplashScreen3.Location = New System.Drawing.Point(475, 445)
        Me.picSplashScreen3.Name = "picSplashScreen3"
        Me.picSplashScreen3.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen3.TabIndex = 412
        Me.picSplashScreen3.TabStop = False
        '
        'picSplashScreen5
        '
        Me.picSplashScreen5.BackColor = System.Drawing.Color.Firebrick
        Me.picSplashScreen5.Image = CType(resources.GetObject("picSplashScreen5.Image"), System.Drawing.Image)
        Me.picSplashScreen5.Location = New System.Drawing.Point(455, 424)
        Me.picSplashScreen5.Name = "picSplashScreen5"
        Me.picSplashScreen5.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen5.TabIndex = 411
        Me.picSplashScreen5.TabStop = False
        '
        'picSplashScreen4
        '
        Me.picSplashScreen4.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen4.Image = CType(resources.GetObject("picSplashScreen4.Image"), System.Drawing.Image)
        Me.picSplashScreen4.Location = New System.Drawing.Point(475, 393)
        Me.picSplashScreen4.Name = "picSplashScreen4"
        Me.picSplashScreen4.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen4.TabIndex = 410
        Me.picSplashScreen4.TabStop = False
        '
        'picSplashScreen2
        '
        Me.picSplashScreen2.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen2.Image = CType(resources.GetObject("picSplashScreen2.Image"), System.Drawing.Image)
        Me.picSplashScreen2.Location = New System.Drawing.Point(475, 364)
        Me.picSplashScreen2.Name = "picSplashScreen2"
        Me.picSplashScreen2.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen2.TabIndex = 409
        Me.picSplashScreen2.TabStop = False
        '
        'picSplashScreen1
        '
        Me.picSplashScreen1.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen1.Image = CType(resources.GetObject("picSplashScreen1.Image"), System.Drawing.Image)
        Me.picSplashScreen1.Location = New System.Drawing.Point(455, 383)
        Me.picSplashScreen1.Name = "picSplashScreen1"
        Me.picSplashScreen1.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen1.TabIndex = 408
        Me.picSplashScreen1.TabStop = False
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(21, 412)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(137, 112)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 406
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
        Me.lblScore.Location = New System.Drawing.Point(559, 31)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(233, 20)
        Me.lblScore.TabIndex = 405
        Me.lblScore.Text = "lblScore"
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScore.Visible = False
        '
        'tmrWildTimer
        '
        Me.tmrWildTimer.Interval = 500
        '
        'lblHighScore
        '
        Me.lblHighScore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHighScore.BackColor = System.Drawing.Color.Transparent
        Me.lblHighScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblHighScore.Location = New System.Drawing.Point(559, 51)
        Me.lblHighScore.Name = "lblHighScore"
        Me.lblHighScore.Size = New System.Drawing.Size(233, 20)
        Me.lblHighScore.TabIndex = 404
        Me.lblHighScore.Text = "lblHighScore"
        Me.lblHighScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHighScore.Visible = False
        '
        'TimerBar
        '
        Me.TimerBar.BackColor = System.Drawing.SystemColors.Control
        Me.TimerBar.Location = New System.Drawing.Point(8, 51)
        Me.TimerBar.MarqueeAnimationSpeed = 1000
        Me.TimerBar.Maximum = 90
        Me.TimerBar.Name = "TimerBar"
        Me.TimerBar.Size = New System.Drawing.Size(220, 10)
        Me.TimerBar.Step = 1
        Me.TimerBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.TimerBar.TabIndex = 403
        Me.TimerBar.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(674, 493)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(89, 37)
        Me.cmdExit.TabIndex = 400
        Me.cmdExit.Text = "cmdExit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPause
        '
        Me.cmdPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPause.Enabled = False
        Me.cmdPause.Location = New System.Drawing.Point(674, 405)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(89, 37)
        Me.cmdPause.TabIndex = 399
        Me.cmdPause.Text = "cmdPause"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'cmdPlay
        '
        Me.cmdPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlay.Location = New System.Drawing.Point(674, 361)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(89, 37)
        Me.cmdPlay.TabIndex = 398
        Me.cmdPlay.Text = "cmdPlay"
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Info
        Me.lblMessage.Location = New System.Drawing.Point(6, 94)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(220, 80)
        Me.lblMessage.TabIndex = 397
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMessage.Visible = False
        '
        'lblTimeRemaining
        '
        Me.lblTimeRemaining.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemaining.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
        Me.lblTimeRemaining.Location = New System.Drawing.Point(8, 30)
        Me.lblTimeRemaining.Name = "lblTimeRemaining"
        Me.lblTimeRemaining.Size = New System.Drawing.Size(212, 18)
        Me.lblTimeRemaining.TabIndex = 396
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
        Me.lblZalbeVanPresents.Location = New System.Drawing.Point(13, 50)
        Me.lblZalbeVanPresents.Name = "lblZalbeVanPresents"
        Me.lblZalbeVanPresents.Size = New System.Drawing.Size(285, 20)
        Me.lblZalbeVanPresents.TabIndex = 395
        Me.lblZalbeVanPresents.Text = "lblZalbeVanPresents"
        '
        'lblGameName
        '
        Me.lblGameName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGameName.BackColor = System.Drawing.Color.Transparent
        Me.lblGameName.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameName.ForeColor = System.Drawing.Color.Blue
        Me.lblGameName.Location = New System.Drawing.Point(13, 76)
        Me.lblGameName.Name = "lblGameName"
        Me.lblGameName.Size = New System.Drawing.Size(763, 51)
        Me.lblGameName.TabIndex = 394
        Me.lblGameName.Text = "lblGameName"
        '
        'StatusBar
        '
        Me.StatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusMakeBonus, Me.statusCardTotald, Me.statusTimerInfo})
        Me.StatusBar.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(792, 22)
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 393
        Me.StatusBar.Text = "statusTimerInfo"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameToolStripMenuItem1, Me.GameToolStripMenuItem, Me.HighScoresToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 392
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'lblPartOf
        '
        Me.lblPartOf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartOf.BackColor = System.Drawing.Color.Transparent
        Me.lblPartOf.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartOf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPartOf.Location = New System.Drawing.Point(13, 127)
        Me.lblPartOf.Name = "lblPartOf"
        Me.lblPartOf.Size = New System.Drawing.Size(420, 20)
        Me.lblPartOf.TabIndex = 407
        Me.lblPartOf.Text = "lblPartOf"
        '
        'Deck1
        '
        Me.Deck1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck1.BackColor = System.Drawing.Color.Transparent
        Me.Deck1.Location = New System.Drawing.Point(374, 428)
        Me.Deck1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck1.Name = "Deck1"
        Me.Deck1.Size = New System.Drawing.Size(78, 109)
        Me.Deck1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck1.TabIndex = 533
        Me.Deck1.TabStop = False
        Me.Deck1.Visible = False
        '
        'Deck2
        '
        Me.Deck2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck2.BackColor = System.Drawing.Color.Transparent
        Me.Deck2.Location = New System.Drawing.Point(370, 428)
        Me.Deck2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck2.Name = "Deck2"
        Me.Deck2.Size = New System.Drawing.Size(78, 109)
        Me.Deck2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck2.TabIndex = 532
        Me.Deck2.TabStop = False
        Me.Deck2.Visible = False
        '
        'Deck3
        '
        Me.Deck3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck3.BackColor = System.Drawing.Color.Transparent
        Me.Deck3.Location = New System.Drawing.Point(366, 428)
        Me.Deck3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck3.Name = "Deck3"
        Me.Deck3.Size = New System.Drawing.Size(78, 109)
        Me.Deck3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck3.TabIndex = 531
        Me.Deck3.TabStop = False
        Me.Deck3.Visible = False
        '
        'Deck4
        '
        Me.Deck4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck4.BackColor = System.Drawing.Color.Transparent
        Me.Deck4.Location = New System.Drawing.Point(362, 428)
        Me.Deck4.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck4.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck4.Name = "Deck4"
        Me.Deck4.Size = New System.Drawing.Size(78, 109)
        Me.Deck4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck4.TabIndex = 530
        Me.Deck4.TabStop = False
        Me.Deck4.Visible = False
        '
        'Deck5
        '
        Me.Deck5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck5.BackColor = System.Drawing.Color.Transparent
        Me.Deck5.Location = New System.Drawing.Point(358, 428)
        Me.Deck5.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck5.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck5.Name = "Deck5"
        Me.Deck5.Size = New System.Drawing.Size(78, 109)
        Me.Deck5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck5.TabIndex = 529
        Me.Deck5.TabStop = False
        Me.Deck5.Visible = False
        '
        'Deck6
        '
        Me.Deck6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck6.BackColor = System.Drawing.Color.Transparent
        Me.Deck6.Location = New System.Drawing.Point(354, 428)
        Me.Deck6.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck6.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck6.Name = "Deck6"
        Me.Deck6.Size = New System.Drawing.Size(78, 109)
        Me.Deck6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck6.TabIndex = 528
        Me.Deck6.TabStop = False
        Me.Deck6.Visible = False
        '
        'Deck7
        '
        Me.Deck7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck7.BackColor = System.Drawing.Color.Transparent
        Me.Deck7.Location = New System.Drawing.Point(350, 428)
        Me.Deck7.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck7.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck7.Name = "Deck7"
        Me.Deck7.Size = New System.Drawing.Size(78, 109)
        Me.Deck7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck7.TabIndex = 527
        Me.Deck7.TabStop = False
        Me.Deck7.Visible = False
        '
        'Deck8
        '
        Me.Deck8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck8.BackColor = System.Drawing.Color.Transparent
        Me.Deck8.Location = New System.Drawing.Point(346, 428)
        Me.Deck8.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck8.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck8.Name = "Deck8"
        Me.Deck8.Size = New System.Drawing.Size(78, 109)
        Me.Deck8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck8.TabIndex = 526
        Me.Deck8.TabStop = False
        Me.Deck8.Visible = False
        '
        'Deck9
        '
        Me.Deck9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck9.BackColor = System.Drawing.Color.Transparent
        Me.Deck9.Location = New System.Drawing.Point(342, 428)
        Me.Deck9.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck9.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck9.Name = "Deck9"
        Me.Deck9.Size = New System.Drawing.Size(78, 109)
        Me.Deck9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck9.TabIndex = 525
        Me.Deck9.TabStop = False
        Me.Deck9.Visible = False
        '
        'Deck10
        '
        Me.Deck10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck10.BackColor = System.Drawing.Color.Transparent
        Me.Deck10.Location = New System.Drawing.Point(338, 428)
        Me.Deck10.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck10.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck10.Name = "Deck10"
        Me.Deck10.Size = New System.Drawing.Size(78, 109)
        Me.Deck10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck10.TabIndex = 524
        Me.Deck10.TabStop = False
        Me.Deck10.Visible = False
        '
        'Deck11
        '
        Me.Deck11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck11.BackColor = System.Drawing.Color.Transparent
        Me.Deck11.Location = New System.Drawing.Point(334, 428)
        Me.Deck11.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck11.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck11.Name = "Deck11"
        Me.Deck11.Size = New System.Drawing.Size(78, 109)
        Me.Deck11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck11.TabIndex = 523
        Me.Deck11.TabStop = False
        Me.Deck11.Visible = False
        '
        'Deck12
        '
        Me.Deck12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck12.BackColor = System.Drawing.Color.Transparent
        Me.Deck12.Location = New System.Drawing.Point(330, 428)
        Me.Deck12.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck12.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck12.Name = "Deck12"
        Me.Deck12.Size = New System.Drawing.Size(78, 109)
        Me.Deck12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck12.TabIndex = 522
        Me.Deck12.TabStop = False
        Me.Deck12.Visible = False
        '
        'Deck13
        '
        Me.Deck13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck13.BackColor = System.Drawing.Color.Transparent
        Me.Deck13.Location = New System.Drawing.Point(326, 428)
        Me.Deck13.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck13.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck13.Name = "Deck13"
        Me.Deck13.Size = New System.Drawing.Size(78, 109)
        Me.Deck13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck13.TabIndex = 521
        Me.Deck13.TabStop = False
        Me.Deck13.Visible = False
        '
        'Deck14
        '
        Me.Deck14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck14.BackColor = System.Drawing.Color.Transparent
        Me.Deck14.Location = New System.Drawing.Point(322, 428)
        Me.Deck14.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck14.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck14.Name = "Deck14"
        Me.Deck14.Size = New System.Drawing.Size(78, 109)
        Me.Deck14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck14.TabIndex = 520
        Me.Deck14.TabStop = False
        Me.Deck14.Visible = False
        '
        'Deck15
        '
        Me.Deck15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck15.BackColor = System.Drawing.Color.Transparent
        Me.Deck15.Location = New System.Drawing.Point(318, 428)
        Me.Deck15.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck15.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck15.Name = "Deck15"
        Me.Deck15.Size = New System.Drawing.Size(78, 109)
        Me.Deck15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck15.TabIndex = 519
        Me.Deck15.TabStop = False
        Me.Deck15.Visible = False
        '
        'Deck16
        '
        Me.Deck16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck16.BackColor = System.Drawing.Color.Transparent
        Me.Deck16.Location = New System.Drawing.Point(314, 428)
        Me.Deck16.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck16.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck16.Name = "Deck16"
        Me.Deck16.Size = New System.Drawing.Size(78, 109)
        Me.Deck16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck16.TabIndex = 518
        Me.Deck16.TabStop = False
        Me.Deck16.Visible = False
        '
        'Deck17
        '
        Me.Deck17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck17.BackColor = System.Drawing.Color.Transparent
        Me.Deck17.Location = New System.Drawing.Point(310, 428)
        Me.Deck17.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck17.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck17.Name = "Deck17"
        Me.Deck17.Size = New System.Drawing.Size(78, 109)
        Me.Deck17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck17.TabIndex = 517
        Me.Deck17.TabStop = False
        Me.Deck17.Visible = False
        '
        'Deck18
        '
        Me.Deck18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck18.BackColor = System.Drawing.Color.Transparent
        Me.Deck18.Location = New System.Drawing.Point(306, 428)
        Me.Deck18.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck18.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck18.Name = "Deck18"
        Me.Deck18.Size = New System.Drawing.Size(78, 109)
        Me.Deck18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck18.TabIndex = 516
        Me.Deck18.TabStop = False
        Me.Deck18.Visible = False
        '
        'Deck19
        '
        Me.Deck19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck19.BackColor = System.Drawing.Color.Transparent
        Me.Deck19.Location = New System.Drawing.Point(302, 428)
        Me.Deck19.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck19.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck19.Name = "Deck19"
        Me.Deck19.Size = New System.Drawing.Size(78, 109)
        Me.Deck19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck19.TabIndex = 515
        Me.Deck19.TabStop = False
        Me.Deck19.Visible = False
        '
        'Deck20
        '
        Me.Deck20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck20.BackColor = System.Drawing.Color.Transparent
        Me.Deck20.Location = New System.Drawing.Point(298, 428)
        Me.Deck20.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck20.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck20.Name = "Deck20"
        Me.Deck20.Size = New System.Drawing.Size(78, 109)
        Me.Deck20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck20.TabIndex = 514
        Me.Deck20.TabStop = False
        Me.Deck20.Visible = False
        '
        'Deck21
        '
        Me.Deck21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck21.BackColor = System.Drawing.Color.Transparent
        Me.Deck21.Location = New System.Drawing.Point(294, 428)
        Me.Deck21.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck21.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck21.Name = "Deck21"
        Me.Deck21.Size = New System.Drawing.Size(78, 109)
        Me.Deck21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck21.TabIndex = 513
        Me.Deck21.TabStop = False
        Me.Deck21.Visible = False
        '
        'Deck22
        '
        Me.Deck22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck22.BackColor = System.Drawing.Color.Transparent
        Me.Deck22.Location = New System.Drawing.Point(290, 428)
        Me.Deck22.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck22.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck22.Name = "Deck22"
        Me.Deck22.Size = New System.Drawing.Size(78, 109)
        Me.Deck22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck22.TabIndex = 512
        Me.Deck22.TabStop = False
        Me.Deck22.Visible = False
        '
        'Deck23
        '
        Me.Deck23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck23.BackColor = System.Drawing.Color.Transparent
        Me.Deck23.Location = New System.Drawing.Point(286, 428)
        Me.Deck23.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck23.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck23.Name = "Deck23"
        Me.Deck23.Size = New System.Drawing.Size(78, 109)
        Me.Deck23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck23.TabIndex = 511
        Me.Deck23.TabStop = False
        Me.Deck23.Visible = False
        '
        'Deck24
        '
        Me.Deck24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck24.BackColor = System.Drawing.Color.Transparent
        Me.Deck24.Location = New System.Drawing.Point(282, 428)
        Me.Deck24.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck24.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck24.Name = "Deck24"
        Me.Deck24.Size = New System.Drawing.Size(78, 109)
        Me.Deck24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck24.TabIndex = 510
        Me.Deck24.TabStop = False
        Me.Deck24.Visible = False
        '
        'Deck25
        '
        Me.Deck25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck25.BackColor = System.Drawing.Color.Transparent
        Me.Deck25.Location = New System.Drawing.Point(282, 428)
        Me.Deck25.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck25.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck25.Name = "Deck25"
        Me.Deck25.Size = New System.Drawing.Size(78, 109)
        Me.Deck25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck25.TabIndex = 509
        Me.Deck25.TabStop = False
        Me.Deck25.Visible = False
        '
        'Deck26
        '
        Me.Deck26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck26.BackColor = System.Drawing.Color.Transparent
        Me.Deck26.Location = New System.Drawing.Point(278, 428)
        Me.Deck26.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck26.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck26.Name = "Deck26"
        Me.Deck26.Size = New System.Drawing.Size(78, 109)
        Me.Deck26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck26.TabIndex = 508
        Me.Deck26.TabStop = False
        Me.Deck26.Visible = False
        '
        'Deck27
        '
        Me.Deck27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck27.BackColor = System.Drawing.Color.Transparent
        Me.Deck27.Location = New System.Drawing.Point(274, 428)
        Me.Deck27.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck27.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck27.Name = "Deck27"
        Me.Deck27.Size = New System.Drawing.Size(78, 109)
        Me.Deck27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck27.TabIndex = 507
        Me.Deck27.TabStop = False
        Me.Deck27.Visible = False
        '
        'Deck28
        '
        Me.Deck28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck28.BackColor = System.Drawing.Color.Transparent
        Me.Deck28.Location = New System.Drawing.Point(270, 428)
        Me.Deck28.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck28.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck28.Name = "Deck28"
        Me.Deck28.Size = New System.Drawing.Size(78, 109)
        Me.Deck28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck28.TabIndex = 506
        Me.Deck28.TabStop = False
        Me.Deck28.Visible = False
        '
        'Deck29
        '
        Me.Deck29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck29.BackColor = System.Drawing.Color.Transparent
        Me.Deck29.Location = New System.Drawing.Point(266, 428)
        Me.Deck29.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck29.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck29.Name = "Deck29"
        Me.Deck29.Size = New System.Drawing.Size(78, 109)
        Me.Deck29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck29.TabIndex = 505
        Me.Deck29.TabStop = False
        Me.Deck29.Visible = False
        '
        'Deck30
        '
        Me.Deck30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck30.BackColor = System.Drawing.Color.Transparent
        Me.Deck30.Location = New System.Drawing.Point(262, 428)
        Me.Deck30.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck30.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck30.Name = "Deck30"
        Me.Deck30.Size = New System.Drawing.Size(78, 109)
        Me.Deck30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck30.TabIndex = 504
        Me.Deck30.TabStop = False
        Me.Deck30.Visible = False
        '
        'Deck31
        '
        Me.Deck31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck31.BackColor = System.Drawing.Color.Transparent
        Me.Deck31.Location = New System.Drawing.Point(258, 428)
        Me.Deck31.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck31.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck31.Name = "Deck31"
        Me.Deck31.Size = New System.Drawing.Size(78, 109)
        Me.Deck31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck31.TabIndex = 503
        Me.Deck31.TabStop = False
        Me.Deck31.Visible = False
        '
        'Deck32
        '
        Me.Deck32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck32.BackColor = System.Drawing.Color.Transparent
        Me.Deck32.Location = New System.Drawing.Point(254, 428)
        Me.Deck32.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck32.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck32.Name = "Deck32"
        Me.Deck32.Size = New System.Drawing.Size(78, 109)
        Me.Deck32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck32.TabIndex = 502
        Me.Deck32.TabStop = False
        Me.Deck32.Visible = False
        '
        'Deck33
        '
        Me.Deck33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck33.BackColor = System.Drawing.Color.Transparent
        Me.Deck33.Location = New System.Drawing.Point(250, 428)
        Me.Deck33.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck33.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck33.Name = "Deck33"
        Me.Deck33.Size = New System.Drawing.Size(78, 109)
        Me.Deck33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck33.TabIndex = 501
        Me.Deck33.TabStop = False
        Me.Deck33.Visible = False
        '
        'Deck34
        '
        Me.Deck34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck34.BackColor = System.Drawing.Color.Transparent
        Me.Deck34.Location = New System.Drawing.Point(246, 428)
        Me.Deck34.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck34.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck34.Name = "Deck34"
        Me.Deck34.Size = New System.Drawing.Size(78, 109)
        Me.Deck34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck34.TabIndex = 500
        Me.Deck34.TabStop = False
        Me.Deck34.Visible = False
        '
        'Deck35
        '
        Me.Deck35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck35.BackColor = System.Drawing.Color.Transparent
        Me.Deck35.Location = New System.Drawing.Point(242, 428)
        Me.Deck35.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck35.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck35.Name = "Deck35"
        Me.Deck35.Size = New System.Drawing.Size(78, 109)
        Me.Deck35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck35.TabIndex = 499
        Me.Deck35.TabStop = False
        Me.Deck35.Visible = False
        '
        'Deck36
        '
        Me.Deck36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck36.BackColor = System.Drawing.Color.Transparent
        Me.Deck36.Location = New System.Drawing.Point(238, 428)
        Me.Deck36.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck36.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck36.Name = "Deck36"
        Me.Deck36.Size = New System.Drawing.Size(78, 109)
        Me.Deck36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck36.TabIndex = 498
        Me.Deck36.TabStop = False
        Me.Deck36.Visible = False
        '
        'Deck37
        '
        Me.Deck37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck37.BackColor = System.Drawing.Color.Transparent
        Me.Deck37.Location = New System.Drawing.Point(234, 428)
        Me.Deck37.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck37.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck37.Name = "Deck37"
        Me.Deck37.Size = New System.Drawing.Size(78, 109)
        Me.Deck37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck37.TabIndex = 497
        Me.Deck37.TabStop = False
        Me.Deck37.Visible = False
        '
        'Deck38
        '
        Me.Deck38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck38.BackColor = System.Drawing.Color.Transparent
        Me.Deck38.Location = New System.Drawing.Point(230, 428)
        Me.Deck38.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck38.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck38.Name = "Deck38"
        Me.Deck38.Size = New System.Drawing.Size(78, 109)
        Me.Deck38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck38.TabIndex = 496
        Me.Deck38.TabStop = False
        Me.Deck38.Visible = False
        '
        'Deck39
        '
        Me.Deck39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck39.BackColor = System.Drawing.Color.Transparent
        Me.Deck39.Location = New System.Drawing.Point(226, 428)
        Me.Deck39.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck39.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck39.Name = "Deck39"
        Me.Deck39.Size = New System.Drawing.Size(78, 109)
        Me.Deck39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck39.TabIndex = 495
        Me.Deck39.TabStop = False
        Me.Deck39.Visible = False
        '
        'Deck40
        '
        Me.Deck40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck40.BackColor = System.Drawing.Color.Transparent
        Me.Deck40.Location = New System.Drawing.Point(222, 428)
        Me.Deck40.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck40.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck40.Name = "Deck40"
        Me.Deck40.Size = New System.Drawing.Size(78, 109)
        Me.Deck40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck40.TabIndex = 494
        Me.Deck40.TabStop = False
        Me.Deck40.Visible = False
        '
        'Deck41
        '
        Me.Deck41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck41.BackColor = System.Drawing.Color.Transparent
        Me.Deck41.Location = New System.Drawing.Point(218, 428)
        Me.Deck41.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck41.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck41.Name = "Deck41"
        Me.Deck41.Size = New System.Drawing.Size(78, 109)
        Me.Deck41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck41.TabIndex = 493
        Me.Deck41.TabStop = False
        Me.Deck41.Visible = False
        '
        'Deck42
        '
        Me.Deck42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck42.BackColor = System.Drawing.Color.Transparent
        Me.Deck42.Location = New System.Drawing.Point(214, 428)
        Me.Deck42.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck42.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck42.Name = "Deck42"
        Me.Deck42.Size = New System.Drawing.Size(78, 109)
        Me.Deck42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck42.TabIndex = 492
        Me.Deck42.TabStop = False
        Me.Deck42.Visible = False
        '
        'Deck43
        '
        Me.Deck43.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck43.BackColor = System.Drawing.Color.Transparent
        Me.Deck43.Location = New System.Drawing.Point(210, 428)
        Me.Deck43.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck43.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck43.Name = "Deck43"
        Me.Deck43.Size = New System.Drawing.Size(78, 109)
        Me.Deck43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck43.TabIndex = 491
        Me.Deck43.TabStop = False
        Me.Deck43.Visible = False
        '
        'Deck44
        '
        Me.Deck44.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck44.BackColor = System.Drawing.Color.Transparent
        Me.Deck44.Location = New System.Drawing.Point(206, 428)
        Me.Deck44.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck44.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck44.Name = "Deck44"
        Me.Deck44.Size = New System.Drawing.Size(78, 109)
        Me.Deck44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck44.TabIndex = 490
        Me.Deck44.TabStop = False
        Me.Deck44.Visible = False
        '
        'Deck45
        '
        Me.Deck45.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck45.BackColor = System.Drawing.Color.Transparent
        Me.Deck45.Location = New System.Drawing.Point(202, 428)
        Me.Deck45.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck45.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck45.Name = "Deck45"
        Me.Deck45.Size = New System.Drawing.Size(78, 109)
        Me.Deck45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck45.TabIndex = 489
        Me.Deck45.TabStop = False
        Me.Deck45.Visible = False
        '
        'Deck46
        '
        Me.Deck46.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck46.BackColor = System.Drawing.Color.Transparent
        Me.Deck46.Location = New System.Drawing.Point(198, 428)
        Me.Deck46.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck46.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck46.Name = "Deck46"
        Me.Deck46.Size = New System.Drawing.Size(78, 109)
        Me.Deck46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck46.TabIndex = 488
        Me.Deck46.TabStop = False
        Me.Deck46.Visible = False
        '
        'Deck47
        '
        Me.Deck47.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck47.BackColor = System.Drawing.Color.Transparent
        Me.Deck47.Location = New System.Drawing.Point(194, 428)
        Me.Deck47.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck47.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck47.Name = "Deck47"
        Me.Deck47.Size = New System.Drawing.Size(78, 109)
        Me.Deck47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck47.TabIndex = 487
        Me.Deck47.TabStop = False
        Me.Deck47.Visible = False
        '
        'Deck48
        '
        Me.Deck48.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck48.BackColor = System.Drawing.Color.Transparent
        Me.Deck48.Location = New System.Drawing.Point(190, 428)
        Me.Deck48.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck48.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck48.Name = "Deck48"
        Me.Deck48.Size = New System.Drawing.Size(78, 109)
        Me.Deck48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck48.TabIndex = 486
        Me.Deck48.TabStop = False
        Me.Deck48.Visible = False
        '
        'Deck49
        '
        Me.Deck49.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck49.BackColor = System.Drawing.Color.Transparent
        Me.Deck49.Location = New System.Drawing.Point(186, 428)
        Me.Deck49.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck49.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck49.Name = "Deck49"
        Me.Deck49.Size = New System.Drawing.Size(78, 109)
        Me.Deck49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck49.TabIndex = 485
        Me.Deck49.TabStop = False
        Me.Deck49.Visible = False
        '
        'Deck50
        '
        Me.Deck50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck50.BackColor = System.Drawing.Color.Transparent
        Me.Deck50.Location = New System.Drawing.Point(182, 428)
        Me.Deck50.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck50.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck50.Name = "Deck50"
        Me.Deck50.Size = New System.Drawing.Size(78, 109)
        Me.Deck50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck50.TabIndex = 484
        Me.Deck50.TabStop = False
        Me.Deck50.Visible = False
        '
        'Deck51
        '
        Me.Deck51.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck51.BackColor = System.Drawing.Color.Transparent
        Me.Deck51.Location = New System.Drawing.Point(178, 428)
        Me.Deck51.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck51.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck51.Name = "Deck51"
        Me.Deck51.Size = New System.Drawing.Size(78, 109)
        Me.Deck51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck51.TabIndex = 483
        Me.Deck51.TabStop = False
        Me.Deck51.Visible = False
        '
        'Deck52
        '
        Me.Deck52.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck52.BackColor = System.Drawing.Color.Transparent
        Me.Deck52.Location = New System.Drawing.Point(174, 428)
        Me.Deck52.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck52.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck52.Name = "Deck52"
        Me.Deck52.Size = New System.Drawing.Size(78, 109)
        Me.Deck52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck52.TabIndex = 482
        Me.Deck52.TabStop = False
        Me.Deck52.Visible = False
        '
        'UpCard1b
        '
        Me.UpCard1b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard1b.BackColor = System.Drawing.Color.Transparent
        Me.UpCard1b.Location = New System.Drawing.Point(175, 245)
        Me.UpCard1b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard1b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard1b.Name = "UpCard1b"
        Me.UpCard1b.Size = New System.Drawing.Size(78, 109)
        Me.UpCard1b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard1b.TabIndex = 534
        Me.UpCard1b.TabStop = False
        Me.UpCard1b.Visible = False
        '
        'UpCard2b
        '
        Me.UpCard2b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard2b.BackColor = System.Drawing.Color.Transparent
        Me.UpCard2b.Location = New System.Drawing.Point(293, 245)
        Me.UpCard2b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard2b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard2b.Name = "UpCard2b"
        Me.UpCard2b.Size = New System.Drawing.Size(78, 109)
        Me.UpCard2b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard2b.TabIndex = 535
        Me.UpCard2b.TabStop = False
        Me.UpCard2b.Visible = False
        '
        'UpCard3b
        '
        Me.UpCard3b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard3b.BackColor = System.Drawing.Color.Transparent
        Me.UpCard3b.Location = New System.Drawing.Point(411, 245)
        Me.UpCard3b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard3b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard3b.Name = "UpCard3b"
        Me.UpCard3b.Size = New System.Drawing.Size(78, 109)
        Me.UpCard3b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard3b.TabIndex = 536
        Me.UpCard3b.TabStop = False
        Me.UpCard3b.Visible = False
        '
        'UpCard4b
        '
        Me.UpCard4b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard4b.BackColor = System.Drawing.Color.Transparent
        Me.UpCard4b.Location = New System.Drawing.Point(529, 245)
        Me.UpCard4b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard4b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard4b.Name = "UpCard4b"
        Me.UpCard4b.Size = New System.Drawing.Size(78, 109)
        Me.UpCard4b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard4b.TabIndex = 537
        Me.UpCard4b.TabStop = False
        Me.UpCard4b.Visible = False
        '
        'UpCard1c
        '
        Me.UpCard1c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard1c.BackColor = System.Drawing.Color.Transparent
        Me.UpCard1c.Location = New System.Drawing.Point(175, 275)
        Me.UpCard1c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard1c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard1c.Name = "UpCard1c"
        Me.UpCard1c.Size = New System.Drawing.Size(78, 109)
        Me.UpCard1c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard1c.TabIndex = 538
        Me.UpCard1c.TabStop = False
        Me.UpCard1c.Visible = False
        '
        'UpCard2c
        '
        Me.UpCard2c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard2c.BackColor = System.Drawing.Color.Transparent
        Me.UpCard2c.Location = New System.Drawing.Point(293, 275)
        Me.UpCard2c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard2c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard2c.Name = "UpCard2c"
        Me.UpCard2c.Size = New System.Drawing.Size(78, 109)
        Me.UpCard2c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard2c.TabIndex = 539
        Me.UpCard2c.TabStop = False
        Me.UpCard2c.Visible = False
        '
        'UpCard3c
        '
        Me.UpCard3c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard3c.BackColor = System.Drawing.Color.Transparent
        Me.UpCard3c.Location = New System.Drawing.Point(411, 275)
        Me.UpCard3c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard3c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard3c.Name = "UpCard3c"
        Me.UpCard3c.Size = New System.Drawing.Size(78, 109)
        Me.UpCard3c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard3c.TabIndex = 540
        Me.UpCard3c.TabStop = False
        Me.UpCard3c.Visible = False
        '
        'UpCard4c
        '
        Me.UpCard4c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard4c.BackColor = System.Drawing.Color.Transparent
        Me.UpCard4c.Location = New System.Drawing.Point(529, 275)
        Me.UpCard4c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard4c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard4c.Name = "UpCard4c"
        Me.UpCard4c.Size = New System.Drawing.Size(78, 109)
        Me.UpCard4c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard4c.TabIndex = 541
        Me.UpCard4c.TabStop = False
        Me.UpCard4c.Visible = False
        '
        'cmdTakeScore
        '
        Me.cmdTakeScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTakeScore.Enabled = False
        Me.cmdTakeScore.Location = New System.Drawing.Point(674, 449)
        Me.cmdTakeScore.Name = "cmdTakeScore"
        Me.cmdTakeScore.Size = New System.Drawing.Size(89, 37)
        Me.cmdTakeScore.TabIndex = 542
        Me.cmdTakeScore.Text = "cmdTakeScore"
        Me.cmdTakeScore.UseVisualStyleBackColor = True
        '
        'UpCard1
        '
        Me.UpCard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard1.BackColor = System.Drawing.Color.Transparent
        Me.UpCard1.Location = New System.Drawing.Point(529, 428)
        Me.UpCard1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard1.Name = "UpCard1"
        Me.UpCard1.Size = New System.Drawing.Size(78, 109)
        Me.UpCard1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard1.TabIndex = 543
        Me.UpCard1.TabStop = False
        Me.UpCard1.Visible = False
        '
        'lblScoreMessage
        '
        Me.lblScoreMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScoreMessage.AutoSize = True
        Me.lblScoreMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreMessage.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreMessage.ForeColor = System.Drawing.Color.Lime
        Me.lblScoreMessage.Location = New System.Drawing.Point(539, 194)
        Me.lblScoreMessage.Name = "lblScoreMessage"
        Me.lblScoreMessage.Size = New System.Drawing.Size(103, 18)
        Me.lblScoreMessage.TabIndex = 544
        Me.lblScoreMessage.Text = "lblScoreMessage"
        Me.lblScoreMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblScoreMessage.Visible = False
        '
        'tmrFlushTimer
        '
        Me.tmrFlushTimer.Interval = 500
        '
        'lblRuns
        '
        Me.lblRuns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRuns.AutoSize = True
        Me.lblRuns.BackColor = System.Drawing.Color.Transparent
        Me.lblRuns.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuns.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblRuns.Location = New System.Drawing.Point(641, 215)
        Me.lblRuns.Name = "lblRuns"
        Me.lblRuns.Size = New System.Drawing.Size(49, 18)
        Me.lblRuns.TabIndex = 546
        Me.lblRuns.Text = "lblRuns"
        Me.lblRuns.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRuns.Visible = False
        '
        'lblTriples
        '
        Me.lblTriples.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTriples.BackColor = System.Drawing.Color.Transparent
        Me.lblTriples.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblTriples.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblTriples.Location = New System.Drawing.Point(641, 240)
        Me.lblTriples.Name = "lblTriples"
        Me.lblTriples.Size = New System.Drawing.Size(122, 20)
        Me.lblTriples.TabIndex = 545
        Me.lblTriples.Text = "lblTriples"
        Me.lblTriples.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTriples.Visible = False
        '
        'lblFlush
        '
        Me.lblFlush.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFlush.BackColor = System.Drawing.Color.Transparent
        Me.lblFlush.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblFlush.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblFlush.Location = New System.Drawing.Point(641, 267)
        Me.lblFlush.Name = "lblFlush"
        Me.lblFlush.Size = New System.Drawing.Size(122, 20)
        Me.lblFlush.TabIndex = 547
        Me.lblFlush.Text = "lblFlush"
        Me.lblFlush.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFlush.Visible = False
        '
        'tmrSmileyTimer
        '
        Me.tmrSmileyTimer.Interval = 500
        '
        'lblTip
        '
        Me.lblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTip.Location = New System.Drawing.Point(64, 517)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(595, 20)
        Me.lblTip.TabIndex = 1021
        Me.lblTip.Text = "lblTip"
        '
        'lblGameTip
        '
        Me.lblGameTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGameTip.BackColor = System.Drawing.Color.Transparent
        Me.lblGameTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGameTip.Location = New System.Drawing.Point(7, 517)
        Me.lblGameTip.Name = "lblGameTip"
        Me.lblGameTip.Size = New System.Drawing.Size(51, 20)
        Me.lblGameTip.TabIndex = 1020
        Me.lblGameTip.Text = "lblGameTip"
        Me.lblGameTip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Deck0
        '
        Me.Deck0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck0.BackColor = System.Drawing.Color.Transparent
        Me.Deck0.Location = New System.Drawing.Point(357, 229)
        Me.Deck0.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck0.MinimumSize = New System.Drawing.Size(1, 109)
        Me.Deck0.Name = "Deck0"
        Me.Deck0.Size = New System.Drawing.Size(78, 109)
        Me.Deck0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck0.TabIndex = 1022
        Me.Deck0.TabStop = False
        Me.Deck0.Visible = False
        '
        'frmFlipThree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Deck0)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.lblGameTip)
        Me.Controls.Add(Me.lblFlush)
        Me.Controls.Add(Me.lblRuns)
        Me.Controls.Add(Me.lblTriples)
        Me.Controls.Add(Me.lblScoreMessage)
        Me.Controls.Add(Me.UpCard1c)
        Me.Controls.Add(Me.UpCard2c)
        Me.Controls.Add(Me.UpCard3c)
        Me.Controls.Add(Me.UpCard4c)
        Me.Controls.Add(Me.UpCard1)
        Me.Controls.Add(Me.cmdTakeScore)
        Me.Controls.Add(Me.Deck1)
        Me.Controls.Add(Me.Deck2)
        Me.Controls.Add(Me.Deck3)
        Me.Controls.Add(Me.Deck4)
        Me.Controls.Add(Me.Deck5)
        Me.Controls.Add(Me.Deck6)
        Me.Controls.Add(Me.Deck7)
        Me.Controls.Add(Me.Deck8)
        Me.Controls.Add(Me.Deck9)
        Me.Controls.Add(Me.Deck10)
        Me.Controls.Add(Me.Deck11)
        Me.Controls.Add(Me.Deck12)
        Me.Controls.Add(Me.Deck13)
        Me.Controls.Add(Me.Deck14)
        Me.Controls.Add(Me.Deck15)
        Me.Controls.Add(Me.Deck16)
        Me.Controls.Add(Me.Deck17)
        Me.Controls.Add(Me.Deck18)
        Me.Controls.Add(Me.Deck19)
        Me.Controls.Add(Me.Deck20)
        Me.Controls.Add(Me.Deck21)
        Me.Controls.Add(Me.Deck22)
        Me.Controls.Add(Me.Deck23)
        Me.Controls.Add(Me.Deck24)
        Me.Controls.Add(Me.Deck25)
        Me.Controls.Add(Me.Deck26)
        Me.Controls.Add(Me.Deck27)
        Me.Controls.Add(Me.Deck28)
        Me.Controls.Add(Me.Deck29)
        Me.Controls.Add(Me.Deck30)
        Me.Controls.Add(Me.Deck31)
        Me.Controls.Add(Me.Deck32)
        Me.Controls.Add(Me.Deck33)
        Me.Controls.Add(Me.Deck34)
        Me.Controls.Add(Me.Deck35)
        Me.Controls.Add(Me.Deck36)
        Me.Controls.Add(Me.Deck37)
        Me.Controls.Add(Me.Deck38)
        Me.Controls.Add(Me.Deck39)
        Me.Controls.Add(Me.Deck40)
        Me.Controls.Add(Me.Deck41)
        Me.Controls.Add(Me.Deck42)
        Me.Controls.Add(Me.Deck43)
        Me.Controls.Add(Me.Deck44)
        Me.Controls.Add(Me.Deck45)
        Me.Controls.Add(Me.Deck46)
        Me.Controls.Add(Me.Deck47)
        Me.Controls.Add(Me.Deck48)
        Me.Controls.Add(Me.Deck49)
        Me.Controls.Add(Me.Deck50)
        Me.Controls.Add(Me.Deck51)
        Me.Controls.Add(Me.Deck52)
        Me.Controls.Add(Me.Pile1)
        Me.Controls.Add(Me.Pile2)
        Me.Controls.Add(Me.Pile3)
        Me.Controls.Add(Me.lblRemaining)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.picSplashScreen3)
        Me.Controls.Add(Me.picSplashScreen5)
        Me.Controls.Add(Me.picSplashScreen4)
        Me.Controls.Add(Me.picSplashScreen2)
        Me.Controls.Add(Me.picSplashScreen1)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblHighScore)
        Me.Controls.Add(Me.TimerBar)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.cmdPlay)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblTimeRemaining)
        Me.Controls.Add(Me.lblZalbeVanPresents)
        Me.Controls.Add(Me.lblGameName)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblPartOf)
        Me.Controls.Add(Me.UpCard4b)
        Me.Controls.Add(Me.UpCard4a)
        Me.Controls.Add(Me.UpCard3b)
        Me.Controls.Add(Me.UpCard3a)
        Me.Controls.Add(Me.UpCard2b)
        Me.Controls.Add(Me.UpCard2a)
        Me.Controls.Add(Me.UpCard1b)
        Me.Controls.Add(Me.UpCard1a)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(830, 640)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmFlipThree"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmFlipThree"
        CType(Me.Pile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pile2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pile3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard4a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Deck1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard1b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard2b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard3b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard4b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard1c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard2c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard3c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard4c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
