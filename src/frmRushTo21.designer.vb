Partial Class frmRushTo21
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRushTo21))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAstronaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlueCheckers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIsland = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoldenrod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMagenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClouds = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSandDune = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFish = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTurquoise = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlaySounds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGameOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.HighScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVisitTheHighScoreWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegistration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRules = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblGameName = New System.Windows.Forms.Label()
        Me.lblPartOf = New System.Windows.Forms.Label()
        Me.lblZalbeVanPresents = New System.Windows.Forms.Label()
        Me.lblTotal4 = New System.Windows.Forms.Label()
        Me.lblTotal3 = New System.Windows.Forms.Label()
        Me.lblTotal2 = New System.Windows.Forms.Label()
        Me.lblTotal1 = New System.Windows.Forms.Label()
        Me.lblTimeRemaining = New System.Windows.Forms.Label()
        Me.TimerBar = New System.Windows.Forms.ProgressBar()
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
        Me.cmdHit4 = New System.Windows.Forms.Button()
        Me.cmdHit3 = New System.Windows.Forms.Button()
        Me.cmdHit2 = New System.Windows.Forms.Button()
        Me.cmdHit1 = New System.Windows.Forms.Button()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.lblHighScore = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.picSplashScreen3 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen5 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen2 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen1 = New System.Windows.Forms.PictureBox()
        Me.cmdPass = New System.Windows.Forms.Button()
        Me.Stack4e = New System.Windows.Forms.PictureBox()
        Me.Stack4d = New System.Windows.Forms.PictureBox()
        Me.Stack4c = New System.Windows.Forms.PictureBox()
        Me.Stack4b = New System.Windows.Forms.PictureBox()
        Me.Stack3e = New System.Windows.Forms.PictureBox()
        Me.Stack3d = New System.Windows.Forms.PictureBox()
        Me.Stack3c = New System.Windows.Forms.PictureBox()
        Me.Stack3b = New System.Windows.Forms.PictureBox()
        Me.Stack2e = New System.Windows.Forms.PictureBox()
        Me.Stack2d = New System.Windows.Forms.PictureBox()
        Me.Stack2c = New System.Windows.Forms.PictureBox()
        Me.Stack2b = New System.Windows.Forms.PictureBox()
        Me.Stack1e = New System.Windows.Forms.PictureBox()
        Me.Stack1d = New System.Windows.Forms.PictureBox()
        Me.Stack1c = New System.Windows.Forms.PictureBox()
        Me.Stack1b = New System.Windows.Forms.PictureBox()
        Me.Stack4a = New System.Windows.Forms.PictureBox()
        Me.Stack3a = New System.Windows.Forms.PictureBox()
        Me.Stack2a = New System.Windows.Forms.PictureBox()
        Me.Stack1a = New System.Windows.Forms.PictureBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdTakeScore = New System.Windows.Forms.Button()
        Me.cmdPlay = New System.Windows.Forms.Button()
        Me.picSplashScreen4 = New System.Windows.Forms.PictureBox()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.statusMakeBonus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusCardTotald = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusTimerInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrLogoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEndBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.tmrGameTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblCardsUsed = New System.Windows.Forms.Label()
        Me.lblTwentyOnes = New System.Windows.Forms.Label()
        Me.TwentyOneBar = New System.Windows.Forms.ProgressBar()
        Me.lblBonus = New System.Windows.Forms.Label()
        Me.lblTwentyOneTimer = New System.Windows.Forms.Label()
        Me.lblMultiplier = New System.Windows.Forms.Label()
        Me.UpCard1 = New System.Windows.Forms.PictureBox()
        Me.UpCard2 = New System.Windows.Forms.PictureBox()
        Me.UpCard3 = New System.Windows.Forms.PictureBox()
        Me.UpCard4 = New System.Windows.Forms.PictureBox()
        Me.UpCard5 = New System.Windows.Forms.PictureBox()
        Me.Upcard6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UpCard7 = New System.Windows.Forms.PictureBox()
        Me.UpCard8 = New System.Windows.Forms.PictureBox()
        Me.UpCard9 = New System.Windows.Forms.PictureBox()
        Me.UpCard10 = New System.Windows.Forms.PictureBox()
        Me.lbl21Count = New System.Windows.Forms.Label()
        Me.lblMScore = New System.Windows.Forms.Label()
        Me.lblBonusS = New System.Windows.Forms.Label()
        Me.lblUsed = New System.Windows.Forms.Label()
        Me.tmrTwentyOneTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblGameTip = New System.Windows.Forms.Label()
        Me.Deck0 = New System.Windows.Forms.PictureBox()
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
        CType(Me.picSplashScreen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack4e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack4d, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack4c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack4b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack3e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack3d, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack3c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack3b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack2e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack2d, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack2c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack2b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack1e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack1d, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack1c, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack1b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stack1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        CType(Me.UpCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameToolStripMenuItem, Me.mnuOptions, Me.HighScoresToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GameToolStripMenuItem
        '
        Me.GameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlay, Me.mnuPause, Me.ToolStripSeparator4, Me.mnuSaveFile, Me.mnuOpenFile, Me.ToolStripSeparator5, Me.mnuExit})
        Me.GameToolStripMenuItem.Name = "GameToolStripMenuItem"
        Me.GameToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.GameToolStripMenuItem.Text = "&Game"
        '
        'mnuPlay
        '
        Me.mnuPlay.Name = "mnuPlay"
        Me.mnuPlay.Size = New System.Drawing.Size(178, 22)
        Me.mnuPlay.Text = "&Play"
        '
        'mnuPause
        '
        Me.mnuPause.Enabled = False
        Me.mnuPause.Name = "mnuPause"
        Me.mnuPause.Size = New System.Drawing.Size(178, 22)
        Me.mnuPause.Text = "Pau&se"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(175, 6)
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
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeck, Me.mnuPlaySounds, Me.ToolStripSeparator2, Me.mnuGameOptions})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
        Me.mnuOptions.Text = "&Options"
        '
        'mnuDeck
        '
        Me.mnuDeck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAstronaut, Me.mnuBlueCheckers, Me.mnuIsland, Me.mnuGoldenrod, Me.mnuFrog, Me.mnuMagenta, Me.mnuClouds, Me.mnuRose, Me.mnuSandDune, Me.mnuCar, Me.mnuFish, Me.mnuTurquoise})
        Me.mnuDeck.Name = "mnuDeck"
        Me.mnuDeck.Size = New System.Drawing.Size(159, 22)
        Me.mnuDeck.Text = "&Deck"
        '
        'mnuAstronaut
        '
        Me.mnuAstronaut.Name = "mnuAstronaut"
        Me.mnuAstronaut.Size = New System.Drawing.Size(195, 22)
        Me.mnuAstronaut.Text = "Astronaut"
        '
        'mnuBlueCheckers
        '
        Me.mnuBlueCheckers.Name = "mnuBlueCheckers"
        Me.mnuBlueCheckers.Size = New System.Drawing.Size(195, 22)
        Me.mnuBlueCheckers.Text = "Blue Checkers"
        '
        'mnuIsland
        '
        Me.mnuIsland.Name = "mnuIsland"
        Me.mnuIsland.Size = New System.Drawing.Size(195, 22)
        Me.mnuIsland.Text = "Desert Island"
        '
        'mnuGoldenrod
        '
        Me.mnuGoldenrod.Name = "mnuGoldenrod"
        Me.mnuGoldenrod.Size = New System.Drawing.Size(195, 22)
        Me.mnuGoldenrod.Text = "Phydeaux's Dog House"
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
        'mnuPlaySounds
        '
        Me.mnuPlaySounds.Name = "mnuPlaySounds"
        Me.mnuPlaySounds.Size = New System.Drawing.Size(159, 22)
        Me.mnuPlaySounds.Text = "&Play Sounds"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(156, 6)
        '
        'mnuGameOptions
        '
        Me.mnuGameOptions.Name = "mnuGameOptions"
        Me.mnuGameOptions.Size = New System.Drawing.Size(159, 22)
        Me.mnuGameOptions.Text = "&Game Options..."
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
        'mnuViewHighScores
        '
        Me.mnuViewHighScores.Name = "mnuViewHighScores"
        Me.mnuViewHighScores.Size = New System.Drawing.Size(235, 22)
        Me.mnuViewHighScores.Text = "&View High Scores..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'mnuVisitTheHighScoreWebSite
        '
        Me.mnuVisitTheHighScoreWebSite.Name = "mnuVisitTheHighScoreWebSite"
        Me.mnuVisitTheHighScoreWebSite.Size = New System.Drawing.Size(235, 22)
        Me.mnuVisitTheHighScoreWebSite.Text = "Visit the High Score &Web Site..."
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
        'lblGameName
        '
        Me.lblGameName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGameName.BackColor = System.Drawing.Color.Transparent
        Me.lblGameName.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameName.ForeColor = System.Drawing.Color.Blue
        Me.lblGameName.Location = New System.Drawing.Point(13, 76)
        Me.lblGameName.Name = "lblGameName"
        Me.lblGameName.Size = New System.Drawing.Size(762, 51)
        Me.lblGameName.TabIndex = 102
        Me.lblGameName.Text = "lblGameName"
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
        Me.lblPartOf.Size = New System.Drawing.Size(419, 20)
        Me.lblPartOf.TabIndex = 112
        Me.lblPartOf.Text = "lblPartOf"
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
        Me.lblZalbeVanPresents.Size = New System.Drawing.Size(284, 20)
        Me.lblZalbeVanPresents.TabIndex = 111
        Me.lblZalbeVanPresents.Text = "lblZalbeVanPresents"
        '
        'lblTotal4
        '
        Me.lblTotal4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal4.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal4.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblTotal4.Location = New System.Drawing.Point(349, 255)
        Me.lblTotal4.Name = "lblTotal4"
        Me.lblTotal4.Size = New System.Drawing.Size(84, 30)
        Me.lblTotal4.TabIndex = 334
        Me.lblTotal4.Text = "lblTotal4"
        Me.lblTotal4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotal4.Visible = False
        '
        'lblTotal3
        '
        Me.lblTotal3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal3.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal3.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblTotal3.Location = New System.Drawing.Point(238, 255)
        Me.lblTotal3.Name = "lblTotal3"
        Me.lblTotal3.Size = New System.Drawing.Size(84, 30)
        Me.lblTotal3.TabIndex = 333
        Me.lblTotal3.Text = "lblTotal3"
        Me.lblTotal3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotal3.Visible = False
        '
        'lblTotal2
        '
        Me.lblTotal2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal2.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblTotal2.Location = New System.Drawing.Point(132, 255)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.Size = New System.Drawing.Size(79, 30)
        Me.lblTotal2.TabIndex = 332
        Me.lblTotal2.Text = "lblTotal2"
        Me.lblTotal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotal2.Visible = False
        '
        'lblTotal1
        '
        Me.lblTotal1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal1.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblTotal1.Location = New System.Drawing.Point(20, 255)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.Size = New System.Drawing.Size(81, 30)
        Me.lblTotal1.TabIndex = 331
        Me.lblTotal1.Text = "lblTotal1"
        Me.lblTotal1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotal1.Visible = False
        '
        'lblTimeRemaining
        '
        Me.lblTimeRemaining.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemaining.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
        Me.lblTimeRemaining.Location = New System.Drawing.Point(15, 29)
        Me.lblTimeRemaining.Name = "lblTimeRemaining"
        Me.lblTimeRemaining.Size = New System.Drawing.Size(418, 18)
        Me.lblTimeRemaining.TabIndex = 330
        Me.lblTimeRemaining.Text = "lblTime"
        Me.lblTimeRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTimeRemaining.Visible = False
        '
        'TimerBar
        '
        Me.TimerBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimerBar.BackColor = System.Drawing.SystemColors.Control
        Me.TimerBar.Location = New System.Drawing.Point(15, 51)
        Me.TimerBar.MarqueeAnimationSpeed = 1000
        Me.TimerBar.Maximum = intDefaultTimeLimit
        Me.TimerBar.Name = "TimerBar"
        Me.TimerBar.Size = New System.Drawing.Size(418, intDefaultTwentyOneTimer)
        Me.TimerBar.Step = 1
        Me.TimerBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.TimerBar.TabIndex = 329
        Me.TimerBar.Visible = False
        '
        'Deck1
        '
        Me.Deck1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck1.BackColor = System.Drawing.Color.Transparent
        Me.Deck1.Location = New System.Drawing.Point(217, 70)
        Me.Deck1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck1.Name = "Deck1"
        Me.Deck1.Size = New System.Drawing.Size(78, 109)
        Me.Deck1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck1.TabIndex = 328
        Me.Deck1.TabStop = False
        Me.Deck1.Visible = False
        '
        'Deck2
        '
        Me.Deck2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck2.BackColor = System.Drawing.Color.Transparent
        Me.Deck2.Location = New System.Drawing.Point(213, 70)
        Me.Deck2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck2.Name = "Deck2"
        Me.Deck2.Size = New System.Drawing.Size(78, 109)
        Me.Deck2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck2.TabIndex = 327
        Me.Deck2.TabStop = False
        Me.Deck2.Visible = False
        '
        'Deck3
        '
        Me.Deck3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck3.BackColor = System.Drawing.Color.Transparent
        Me.Deck3.Location = New System.Drawing.Point(209, 70)
        Me.Deck3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck3.Name = "Deck3"
        Me.Deck3.Size = New System.Drawing.Size(78, 109)
        Me.Deck3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck3.TabIndex = 326
        Me.Deck3.TabStop = False
        Me.Deck3.Visible = False
        '
        'Deck4
        '
        Me.Deck4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck4.BackColor = System.Drawing.Color.Transparent
        Me.Deck4.Location = New System.Drawing.Point(205, 70)
        Me.Deck4.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck4.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck4.Name = "Deck4"
        Me.Deck4.Size = New System.Drawing.Size(78, 109)
        Me.Deck4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck4.TabIndex = 325
        Me.Deck4.TabStop = False
        Me.Deck4.Visible = False
        '
        'Deck5
        '
        Me.Deck5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck5.BackColor = System.Drawing.Color.Transparent
        Me.Deck5.Location = New System.Drawing.Point(201, 70)
        Me.Deck5.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck5.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck5.Name = "Deck5"
        Me.Deck5.Size = New System.Drawing.Size(78, 109)
        Me.Deck5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck5.TabIndex = 324
        Me.Deck5.TabStop = False
        Me.Deck5.Visible = False
        '
        'Deck6
        '
        Me.Deck6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck6.BackColor = System.Drawing.Color.Transparent
        Me.Deck6.Location = New System.Drawing.Point(197, 70)
        Me.Deck6.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck6.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck6.Name = "Deck6"
        Me.Deck6.Size = New System.Drawing.Size(78, 109)
        Me.Deck6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck6.TabIndex = 323
        Me.Deck6.TabStop = False
        Me.Deck6.Visible = False
        '
        'Deck7
        '
        Me.Deck7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck7.BackColor = System.Drawing.Color.Transparent
        Me.Deck7.Location = New System.Drawing.Point(193, 70)
        Me.Deck7.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck7.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck7.Name = "Deck7"
        Me.Deck7.Size = New System.Drawing.Size(78, 109)
        Me.Deck7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck7.TabIndex = 322
        Me.Deck7.TabStop = False
        Me.Deck7.Visible = False
        '
        'Deck8
        '
        Me.Deck8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck8.BackColor = System.Drawing.Color.Transparent
        Me.Deck8.Location = New System.Drawing.Point(189, 70)
        Me.Deck8.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck8.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck8.Name = "Deck8"
        Me.Deck8.Size = New System.Drawing.Size(78, 109)
        Me.Deck8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck8.TabIndex = 321
        Me.Deck8.TabStop = False
        Me.Deck8.Visible = False
        '
        'Deck9
        '
        Me.Deck9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck9.BackColor = System.Drawing.Color.Transparent
        Me.Deck9.Location = New System.Drawing.Point(185, 70)
        Me.Deck9.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck9.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck9.Name = "Deck9"
        Me.Deck9.Size = New System.Drawing.Size(78, 109)
        Me.Deck9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck9.TabIndex = 320
        Me.Deck9.TabStop = False
        Me.Deck9.Visible = False
        '
        'Deck10
        '
        Me.Deck10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck10.BackColor = System.Drawing.Color.Transparent
        Me.Deck10.Location = New System.Drawing.Point(181, 70)
        Me.Deck10.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck10.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck10.Name = "Deck10"
        Me.Deck10.Size = New System.Drawing.Size(78, 109)
        Me.Deck10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck10.TabIndex = 319
        Me.Deck10.TabStop = False
        Me.Deck10.Visible = False
        '
        'Deck11
        '
        Me.Deck11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck11.BackColor = System.Drawing.Color.Transparent
        Me.Deck11.Location = New System.Drawing.Point(177, 70)
        Me.Deck11.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck11.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck11.Name = "Deck11"
        Me.Deck11.Size = New System.Drawing.Size(78, 109)
        Me.Deck11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck11.TabIndex = 318
        Me.Deck11.TabStop = False
        Me.Deck11.Visible = False
        '
        'Deck12
        '
        Me.Deck12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck12.BackColor = System.Drawing.Color.Transparent
        Me.Deck12.Location = New System.Drawing.Point(173, 70)
        Me.Deck12.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck12.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck12.Name = "Deck12"
        Me.Deck12.Size = New System.Drawing.Size(78, 109)
        Me.Deck12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck12.TabIndex = 317
        Me.Deck12.TabStop = False
        Me.Deck12.Visible = False
        '
        'Deck13
        '
        Me.Deck13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck13.BackColor = System.Drawing.Color.Transparent
        Me.Deck13.Location = New System.Drawing.Point(169, 70)
        Me.Deck13.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck13.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck13.Name = "Deck13"
        Me.Deck13.Size = New System.Drawing.Size(78, 109)
        Me.Deck13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck13.TabIndex = 316
        Me.Deck13.TabStop = False
        Me.Deck13.Visible = False
        '
        'Deck14
        '
        Me.Deck14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck14.BackColor = System.Drawing.Color.Transparent
        Me.Deck14.Location = New System.Drawing.Point(165, 70)
        Me.Deck14.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck14.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck14.Name = "Deck14"
        Me.Deck14.Size = New System.Drawing.Size(78, 109)
        Me.Deck14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck14.TabIndex = 315
        Me.Deck14.TabStop = False
        Me.Deck14.Visible = False
        '
        'Deck15
        '
        Me.Deck15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck15.BackColor = System.Drawing.Color.Transparent
        Me.Deck15.Location = New System.Drawing.Point(161, 70)
        Me.Deck15.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck15.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck15.Name = "Deck15"
        Me.Deck15.Size = New System.Drawing.Size(78, 109)
        Me.Deck15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck15.TabIndex = 314
        Me.Deck15.TabStop = False
        Me.Deck15.Visible = False
        '
        'Deck16
        '
        Me.Deck16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck16.BackColor = System.Drawing.Color.Transparent
        Me.Deck16.Location = New System.Drawing.Point(157, 70)
        Me.Deck16.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck16.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck16.Name = "Deck16"
        Me.Deck16.Size = New System.Drawing.Size(78, 109)
        Me.Deck16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck16.TabIndex = 313
        Me.Deck16.TabStop = False
        Me.Deck16.Visible = False
        '
        'Deck17
        '
        Me.Deck17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck17.BackColor = System.Drawing.Color.Transparent
        Me.Deck17.Location = New System.Drawing.Point(153, 70)
        Me.Deck17.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck17.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck17.Name = "Deck17"
        Me.Deck17.Size = New System.Drawing.Size(78, 109)
        Me.Deck17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck17.TabIndex = 312
        Me.Deck17.TabStop = False
        Me.Deck17.Visible = False
        '
        'Deck18
        '
        Me.Deck18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck18.BackColor = System.Drawing.Color.Transparent
        Me.Deck18.Location = New System.Drawing.Point(149, 70)
        Me.Deck18.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck18.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck18.Name = "Deck18"
        Me.Deck18.Size = New System.Drawing.Size(78, 109)
        Me.Deck18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck18.TabIndex = 311
        Me.Deck18.TabStop = False
        Me.Deck18.Visible = False
        '
        'Deck19
        '
        Me.Deck19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck19.BackColor = System.Drawing.Color.Transparent
        Me.Deck19.Location = New System.Drawing.Point(145, 70)
        Me.Deck19.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck19.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck19.Name = "Deck19"
        Me.Deck19.Size = New System.Drawing.Size(78, 109)
        Me.Deck19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck19.TabIndex = 310
        Me.Deck19.TabStop = False
        Me.Deck19.Visible = False
        '
        'Deck20
        '
        Me.Deck20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck20.BackColor = System.Drawing.Color.Transparent
        Me.Deck20.Location = New System.Drawing.Point(141, 70)
        Me.Deck20.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck20.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck20.Name = "Deck20"
        Me.Deck20.Size = New System.Drawing.Size(78, 109)
        Me.Deck20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck20.TabIndex = 309
        Me.Deck20.TabStop = False
        Me.Deck20.Visible = False
        '
        'Deck21
        '
        Me.Deck21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck21.BackColor = System.Drawing.Color.Transparent
        Me.Deck21.Location = New System.Drawing.Point(137, 70)
        Me.Deck21.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck21.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck21.Name = "Deck21"
        Me.Deck21.Size = New System.Drawing.Size(78, 109)
        Me.Deck21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck21.TabIndex = 308
        Me.Deck21.TabStop = False
        Me.Deck21.Visible = False
        '
        'Deck22
        '
        Me.Deck22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck22.BackColor = System.Drawing.Color.Transparent
        Me.Deck22.Location = New System.Drawing.Point(133, 70)
        Me.Deck22.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck22.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck22.Name = "Deck22"
        Me.Deck22.Size = New System.Drawing.Size(78, 109)
        Me.Deck22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck22.TabIndex = 307
        Me.Deck22.TabStop = False
        Me.Deck22.Visible = False
        '
        'Deck23
        '
        Me.Deck23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck23.BackColor = System.Drawing.Color.Transparent
        Me.Deck23.Location = New System.Drawing.Point(129, 70)
        Me.Deck23.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck23.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck23.Name = "Deck23"
        Me.Deck23.Size = New System.Drawing.Size(78, 109)
        Me.Deck23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck23.TabIndex = 306
        Me.Deck23.TabStop = False
        Me.Deck23.Visible = False
        '
        'Deck24
        '
        Me.Deck24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck24.BackColor = System.Drawing.Color.Transparent
        Me.Deck24.Location = New System.Drawing.Point(125, 70)
        Me.Deck24.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck24.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck24.Name = "Deck24"
        Me.Deck24.Size = New System.Drawing.Size(78, 109)
        Me.Deck24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck24.TabIndex = 305
        Me.Deck24.TabStop = False
        Me.Deck24.Visible = False
        '
        'Deck25
        '
        Me.Deck25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck25.BackColor = System.Drawing.Color.Transparent
        Me.Deck25.Location = New System.Drawing.Point(125, 70)
        Me.Deck25.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck25.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck25.Name = "Deck25"
        Me.Deck25.Size = New System.Drawing.Size(78, 109)
        Me.Deck25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck25.TabIndex = 304
        Me.Deck25.TabStop = False
        Me.Deck25.Visible = False
        '
        'Deck26
        '
        Me.Deck26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck26.BackColor = System.Drawing.Color.Transparent
        Me.Deck26.Location = New System.Drawing.Point(121, 70)
        Me.Deck26.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck26.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck26.Name = "Deck26"
        Me.Deck26.Size = New System.Drawing.Size(78, 109)
        Me.Deck26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck26.TabIndex = 303
        Me.Deck26.TabStop = False
        Me.Deck26.Visible = False
        '
        'Deck27
        '
        Me.Deck27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck27.BackColor = System.Drawing.Color.Transparent
        Me.Deck27.Location = New System.Drawing.Point(117, 70)
        Me.Deck27.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck27.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck27.Name = "Deck27"
        Me.Deck27.Size = New System.Drawing.Size(78, 109)
        Me.Deck27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck27.TabIndex = 302
        Me.Deck27.TabStop = False
        Me.Deck27.Visible = False
        '
        'Deck28
        '
        Me.Deck28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck28.BackColor = System.Drawing.Color.Transparent
        Me.Deck28.Location = New System.Drawing.Point(113, 70)
        Me.Deck28.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck28.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck28.Name = "Deck28"
        Me.Deck28.Size = New System.Drawing.Size(78, 109)
        Me.Deck28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck28.TabIndex = 301
        Me.Deck28.TabStop = False
        Me.Deck28.Visible = False
        '
        'Deck29
        '
        Me.Deck29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck29.BackColor = System.Drawing.Color.Transparent
        Me.Deck29.Location = New System.Drawing.Point(109, 70)
        Me.Deck29.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck29.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck29.Name = "Deck29"
        Me.Deck29.Size = New System.Drawing.Size(78, 109)
        Me.Deck29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck29.TabIndex = 300
        Me.Deck29.TabStop = False
        Me.Deck29.Visible = False
        '
        'Deck30
        '
        Me.Deck30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck30.BackColor = System.Drawing.Color.Transparent
        Me.Deck30.Location = New System.Drawing.Point(105, 70)
        Me.Deck30.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck30.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck30.Name = "Deck30"
        Me.Deck30.Size = New System.Drawing.Size(78, 109)
        Me.Deck30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck30.TabIndex = 299
        Me.Deck30.TabStop = False
        Me.Deck30.Visible = False
        '
        'Deck31
        '
        Me.Deck31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck31.BackColor = System.Drawing.Color.Transparent
        Me.Deck31.Location = New System.Drawing.Point(101, 70)
        Me.Deck31.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck31.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck31.Name = "Deck31"
        Me.Deck31.Size = New System.Drawing.Size(78, 109)
        Me.Deck31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck31.TabIndex = 298
        Me.Deck31.TabStop = False
        Me.Deck31.Visible = False
        '
        'Deck32
        '
        Me.Deck32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck32.BackColor = System.Drawing.Color.Transparent
        Me.Deck32.Location = New System.Drawing.Point(97, 70)
        Me.Deck32.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck32.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck32.Name = "Deck32"
        Me.Deck32.Size = New System.Drawing.Size(78, 109)
        Me.Deck32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck32.TabIndex = 297
        Me.Deck32.TabStop = False
        Me.Deck32.Visible = False
        '
        'Deck33
        '
        Me.Deck33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck33.BackColor = System.Drawing.Color.Transparent
        Me.Deck33.Location = New System.Drawing.Point(93, 70)
        Me.Deck33.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck33.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck33.Name = "Deck33"
        Me.Deck33.Size = New System.Drawing.Size(78, 109)
        Me.Deck33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck33.TabIndex = 296
        Me.Deck33.TabStop = False
        Me.Deck33.Visible = False
        '
        'Deck34
        '
        Me.Deck34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck34.BackColor = System.Drawing.Color.Transparent
        Me.Deck34.Location = New System.Drawing.Point(89, 70)
        Me.Deck34.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck34.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck34.Name = "Deck34"
        Me.Deck34.Size = New System.Drawing.Size(78, 109)
        Me.Deck34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck34.TabIndex = 295
        Me.Deck34.TabStop = False
        Me.Deck34.Visible = False
        '
        'Deck35
        '
        Me.Deck35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck35.BackColor = System.Drawing.Color.Transparent
        Me.Deck35.Location = New System.Drawing.Point(85, 70)
        Me.Deck35.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck35.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck35.Name = "Deck35"
        Me.Deck35.Size = New System.Drawing.Size(78, 109)
        Me.Deck35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck35.TabIndex = 294
        Me.Deck35.TabStop = False
        Me.Deck35.Visible = False
        '
        'Deck36
        '
        Me.Deck36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck36.BackColor = System.Drawing.Color.Transparent
        Me.Deck36.Location = New System.Drawing.Point(81, 70)
        Me.Deck36.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck36.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck36.Name = "Deck36"
        Me.Deck36.Size = New System.Drawing.Size(78, 109)
        Me.Deck36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck36.TabIndex = 293
        Me.Deck36.TabStop = False
        Me.Deck36.Visible = False
        '
        'Deck37
        '
        Me.Deck37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck37.BackColor = System.Drawing.Color.Transparent
        Me.Deck37.Location = New System.Drawing.Point(77, 70)
        Me.Deck37.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck37.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck37.Name = "Deck37"
        Me.Deck37.Size = New System.Drawing.Size(78, 109)
        Me.Deck37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck37.TabIndex = 292
        Me.Deck37.TabStop = False
        Me.Deck37.Visible = False
        '
        'Deck38
        '
        Me.Deck38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck38.BackColor = System.Drawing.Color.Transparent
        Me.Deck38.Location = New System.Drawing.Point(73, 70)
        Me.Deck38.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck38.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck38.Name = "Deck38"
        Me.Deck38.Size = New System.Drawing.Size(78, 109)
        Me.Deck38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck38.TabIndex = 291
        Me.Deck38.TabStop = False
        Me.Deck38.Visible = False
        '
        'Deck39
        '
        Me.Deck39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck39.BackColor = System.Drawing.Color.Transparent
        Me.Deck39.Location = New System.Drawing.Point(69, 70)
        Me.Deck39.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck39.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck39.Name = "Deck39"
        Me.Deck39.Size = New System.Drawing.Size(78, 109)
        Me.Deck39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck39.TabIndex = 290
        Me.Deck39.TabStop = False
        Me.Deck39.Visible = False
        '
        'Deck40
        '
        Me.Deck40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck40.BackColor = System.Drawing.Color.Transparent
        Me.Deck40.Location = New System.Drawing.Point(65, 70)
        Me.Deck40.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck40.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck40.Name = "Deck40"
        Me.Deck40.Size = New System.Drawing.Size(78, 109)
        Me.Deck40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck40.TabIndex = 289
        Me.Deck40.TabStop = False
        Me.Deck40.Visible = False
        '
        'Deck41
        '
        Me.Deck41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck41.BackColor = System.Drawing.Color.Transparent
        Me.Deck41.Location = New System.Drawing.Point(61, 70)
        Me.Deck41.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck41.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck41.Name = "Deck41"
        Me.Deck41.Size = New System.Drawing.Size(78, 109)
        Me.Deck41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck41.TabIndex = 288
        Me.Deck41.TabStop = False
        Me.Deck41.Visible = False
        '
        'Deck42
        '
        Me.Deck42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck42.BackColor = System.Drawing.Color.Transparent
        Me.Deck42.Location = New System.Drawing.Point(57, 70)
        Me.Deck42.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck42.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck42.Name = "Deck42"
        Me.Deck42.Size = New System.Drawing.Size(78, 109)
        Me.Deck42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck42.TabIndex = 287
        Me.Deck42.TabStop = False
        Me.Deck42.Visible = False
        '
        'Deck43
        '
        Me.Deck43.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck43.BackColor = System.Drawing.Color.Transparent
        Me.Deck43.Location = New System.Drawing.Point(53, 70)
        Me.Deck43.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck43.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck43.Name = "Deck43"
        Me.Deck43.Size = New System.Drawing.Size(78, 109)
        Me.Deck43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck43.TabIndex = 286
        Me.Deck43.TabStop = False
        Me.Deck43.Visible = False
        '
        'Deck44
        '
        Me.Deck44.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck44.BackColor = System.Drawing.Color.Transparent
        Me.Deck44.Location = New System.Drawing.Point(49, 70)
        Me.Deck44.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck44.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck44.Name = "Deck44"
        Me.Deck44.Size = New System.Drawing.Size(78, 109)
        Me.Deck44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck44.TabIndex = 285
        Me.Deck44.TabStop = False
        Me.Deck44.Visible = False
        '
        'Deck45
        '
        Me.Deck45.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck45.BackColor = System.Drawing.Color.Transparent
        Me.Deck45.Location = New System.Drawing.Point(45, 70)
        Me.Deck45.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck45.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck45.Name = "Deck45"
        Me.Deck45.Size = New System.Drawing.Size(78, 109)
        Me.Deck45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck45.TabIndex = 284
        Me.Deck45.TabStop = False
        Me.Deck45.Visible = False
        '
        'Deck46
        '
        Me.Deck46.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck46.BackColor = System.Drawing.Color.Transparent
        Me.Deck46.Location = New System.Drawing.Point(41, 70)
        Me.Deck46.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck46.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck46.Name = "Deck46"
        Me.Deck46.Size = New System.Drawing.Size(78, 109)
        Me.Deck46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck46.TabIndex = 283
        Me.Deck46.TabStop = False
        Me.Deck46.Visible = False
        '
        'Deck47
        '
        Me.Deck47.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck47.BackColor = System.Drawing.Color.Transparent
        Me.Deck47.Location = New System.Drawing.Point(37, 70)
        Me.Deck47.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck47.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck47.Name = "Deck47"
        Me.Deck47.Size = New System.Drawing.Size(78, 109)
        Me.Deck47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck47.TabIndex = 282
        Me.Deck47.TabStop = False
        Me.Deck47.Visible = False
        '
        'Deck48
        '
        Me.Deck48.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck48.BackColor = System.Drawing.Color.Transparent
        Me.Deck48.Location = New System.Drawing.Point(33, 70)
        Me.Deck48.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck48.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck48.Name = "Deck48"
        Me.Deck48.Size = New System.Drawing.Size(78, 109)
        Me.Deck48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck48.TabIndex = 281
        Me.Deck48.TabStop = False
        Me.Deck48.Visible = False
        '
        'Deck49
        '
        Me.Deck49.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck49.BackColor = System.Drawing.Color.Transparent
        Me.Deck49.Location = New System.Drawing.Point(29, 70)
        Me.Deck49.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck49.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck49.Name = "Deck49"
        Me.Deck49.Size = New System.Drawing.Size(78, 109)
        Me.Deck49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck49.TabIndex = 280
        Me.Deck49.TabStop = False
        Me.Deck49.Visible = False
        '
        'Deck50
        '
        Me.Deck50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck50.BackColor = System.Drawing.Color.Transparent
        Me.Deck50.Location = New System.Drawing.Point(25, 70)
        Me.Deck50.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck50.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck50.Name = "Deck50"
        Me.Deck50.Size = New System.Drawing.Size(78, 109)
        Me.Deck50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck50.TabIndex = 279
        Me.Deck50.TabStop = False
        Me.Deck50.Visible = False
        '
        'Deck51
        '
        Me.Deck51.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck51.BackColor = System.Drawing.Color.Transparent
        Me.Deck51.Location = New System.Drawing.Point(21, 70)
        Me.Deck51.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck51.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck51.Name = "Deck51"
        Me.Deck51.Size = New System.Drawing.Size(78, 109)
        Me.Deck51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck51.TabIndex = 278
        Me.Deck51.TabStop = False
        Me.Deck51.Visible = False
        '
        'Deck52
        '
        Me.Deck52.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck52.BackColor = System.Drawing.Color.Transparent
        Me.Deck52.Location = New System.Drawing.Point(17, 70)
        Me.Deck52.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck52.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck52.Name = "Deck52"
        Me.Deck52.Size = New System.Drawing.Size(78, 109)
        Me.Deck52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck52.TabIndex = 277
        Me.Deck52.TabStop = False
        Me.Deck52.Visible = False
        '
        'cmdHit4
        '
        Me.cmdHit4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHit4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHit4.Location = New System.Drawing.Point(353, 283)
        Me.cmdHit4.Name = "cmdHit4"
        Me.cmdHit4.Size = New System.Drawing.Size(80, 37)
        Me.cmdHit4.TabIndex = 276
        Me.cmdHit4.Text = "cmdHit4"
        Me.cmdHit4.UseVisualStyleBackColor = True
        Me.cmdHit4.Visible = False
        '
        'cmdHit3
        '
        Me.cmdHit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHit3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHit3.Location = New System.Drawing.Point(242, 283)
        Me.cmdHit3.Name = "cmdHit3"
        Me.cmdHit3.Size = New System.Drawing.Size(80, 37)
        Me.cmdHit3.TabIndex = 275
        Me.cmdHit3.Text = "cmdHit3"
        Me.cmdHit3.UseVisualStyleBackColor = True
        Me.cmdHit3.Visible = False
        '
        'cmdHit2
        '
        Me.cmdHit2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHit2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHit2.Location = New System.Drawing.Point(131, 283)
        Me.cmdHit2.Name = "cmdHit2"
        Me.cmdHit2.Size = New System.Drawing.Size(80, 37)
        Me.cmdHit2.TabIndex = 274
        Me.cmdHit2.Text = "cmdHit2"
        Me.cmdHit2.UseVisualStyleBackColor = True
        Me.cmdHit2.Visible = False
        '
        'cmdHit1
        '
        Me.cmdHit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHit1.Location = New System.Drawing.Point(20, 283)
        Me.cmdHit1.Name = "cmdHit1"
        Me.cmdHit1.Size = New System.Drawing.Size(80, 37)
        Me.cmdHit1.TabIndex = 273
        Me.cmdHit1.Text = "cmdHit1"
        Me.cmdHit1.UseVisualStyleBackColor = True
        Me.cmdHit1.Visible = False
        '
        'lblScore
        '
        Me.lblScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScore.BackColor = System.Drawing.Color.Transparent
        Me.lblScore.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.Lime
        Me.lblScore.Location = New System.Drawing.Point(497, 30)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(262, 20)
        Me.lblScore.TabIndex = 337
        Me.lblScore.Text = "lblScore"
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScore.Visible = False
        '
        'lblHighScore
        '
        Me.lblHighScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHighScore.BackColor = System.Drawing.Color.Transparent
        Me.lblHighScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighScore.ForeColor = System.Drawing.SystemColors.Info
        Me.lblHighScore.Location = New System.Drawing.Point(497, 50)
        Me.lblHighScore.Name = "lblHighScore"
        Me.lblHighScore.Size = New System.Drawing.Size(262, 20)
        Me.lblHighScore.TabIndex = 336
        Me.lblHighScore.Text = "lblHighScore"
        Me.lblHighScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHighScore.Visible = False
        '
        'lblRound
        '
        Me.lblRound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRound.BackColor = System.Drawing.Color.Transparent
        Me.lblRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound.ForeColor = System.Drawing.Color.Lime
        Me.lblRound.Location = New System.Drawing.Point(465, 242)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(83, 20)
        Me.lblRound.TabIndex = 335
        Me.lblRound.Text = "lblRound"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRound.Visible = False
        '
        'picSplashScreen3
        '
        Me.picSplashScreen3.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen3.Image = CType(resources.GetObject("picSplashScreen3.Image"), System.Drawing.Image)
        Me.picSplashScreen3.Location = New System.Drawing.Point(136, 339)
        Me.picSplashScreen3.Name = "picSplashScreen3"
        Me.picSplashScreen3.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen3.TabIndex = 373
        Me.picSplashScreen3.TabStop = False
        '
        'picSplashScreen5
        '
        Me.picSplashScreen5.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen5.Image = CType(resources.GetObject("picSplashScreen5.Image"), System.Drawing.Image)
        Me.picSplashScreen5.Location = New System.Drawing.Point(356, 339)
        Me.picSplashScreen5.Name = "picSplashScreen5"
        Me.picSplashScreen5.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen5.TabIndex = 372
        Me.picSplashScreen5.TabStop = False
        '
        'picSplashScreen2
        '
        Me.picSplashScreen2.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen2.Image = CType(resources.GetObject("picSplashScreen2.Image"), System.Drawing.Image)
        Me.picSplashScreen2.Location = New System.Drawing.Point(248, 339)
        Me.picSplashScreen2.Name = "picSplashScreen2"
        Me.picSplashScreen2.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen2.TabIndex = 370
        Me.picSplashScreen2.TabStop = False
        '
        'picSplashScreen1
        '
        Me.picSplashScreen1.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen1.Image = CType(resources.GetObject("picSplashScreen1.Image"), System.Drawing.Image)
        Me.picSplashScreen1.Location = New System.Drawing.Point(24, 339)
        Me.picSplashScreen1.Name = "picSplashScreen1"
        Me.picSplashScreen1.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen1.TabIndex = 369
        Me.picSplashScreen1.TabStop = False
        '
        'cmdPass
        '
        Me.cmdPass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPass.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPass.Location = New System.Drawing.Point(468, 326)
        Me.cmdPass.Name = "cmdPass"
        Me.cmdPass.Size = New System.Drawing.Size(80, 37)
        Me.cmdPass.TabIndex = 368
        Me.cmdPass.Text = "cmdPass"
        Me.cmdPass.UseVisualStyleBackColor = True
        Me.cmdPass.Visible = False
        '
        'Stack4e
        '
        Me.Stack4e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack4e.BackColor = System.Drawing.Color.Transparent
        Me.Stack4e.Location = New System.Drawing.Point(353, 426)
        Me.Stack4e.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack4e.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack4e.Name = "Stack4e"
        Me.Stack4e.Size = New System.Drawing.Size(80, 109)
        Me.Stack4e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack4e.TabIndex = 363
        Me.Stack4e.TabStop = False
        Me.Stack4e.Visible = False
        '
        'Stack4d
        '
        Me.Stack4d.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack4d.BackColor = System.Drawing.Color.Transparent
        Me.Stack4d.Location = New System.Drawing.Point(353, 401)
        Me.Stack4d.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack4d.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack4d.Name = "Stack4d"
        Me.Stack4d.Size = New System.Drawing.Size(80, 109)
        Me.Stack4d.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack4d.TabIndex = 362
        Me.Stack4d.TabStop = False
        Me.Stack4d.Visible = False
        '
        'Stack4c
        '
        Me.Stack4c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack4c.BackColor = System.Drawing.Color.Transparent
        Me.Stack4c.Location = New System.Drawing.Point(353, 376)
        Me.Stack4c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack4c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack4c.Name = "Stack4c"
        Me.Stack4c.Size = New System.Drawing.Size(80, 109)
        Me.Stack4c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack4c.TabIndex = 361
        Me.Stack4c.TabStop = False
        Me.Stack4c.Visible = False
        '
        'Stack4b
        '
        Me.Stack4b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack4b.BackColor = System.Drawing.Color.Transparent
        Me.Stack4b.Location = New System.Drawing.Point(353, 351)
        Me.Stack4b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack4b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack4b.Name = "Stack4b"
        Me.Stack4b.Size = New System.Drawing.Size(80, 109)
        Me.Stack4b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack4b.TabIndex = 360
        Me.Stack4b.TabStop = False
        Me.Stack4b.Visible = False
        '
        'Stack3e
        '
        Me.Stack3e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack3e.BackColor = System.Drawing.Color.Transparent
        Me.Stack3e.Location = New System.Drawing.Point(242, 426)
        Me.Stack3e.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack3e.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack3e.Name = "Stack3e"
        Me.Stack3e.Size = New System.Drawing.Size(80, 109)
        Me.Stack3e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack3e.TabIndex = 359
        Me.Stack3e.TabStop = False
        Me.Stack3e.Visible = False
        '
        'Stack3d
        '
        Me.Stack3d.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack3d.BackColor = System.Drawing.Color.Transparent
        Me.Stack3d.Location = New System.Drawing.Point(242, 401)
        Me.Stack3d.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack3d.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack3d.Name = "Stack3d"
        Me.Stack3d.Size = New System.Drawing.Size(80, 109)
        Me.Stack3d.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack3d.TabIndex = 358
        Me.Stack3d.TabStop = False
        Me.Stack3d.Visible = False
        '
        'Stack3c
        '
        Me.Stack3c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack3c.BackColor = System.Drawing.Color.Transparent
        Me.Stack3c.Location = New System.Drawing.Point(242, 376)
        Me.Stack3c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack3c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack3c.Name = "Stack3c"
        Me.Stack3c.Size = New System.Drawing.Size(80, 109)
        Me.Stack3c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack3c.TabIndex = 357
        Me.Stack3c.TabStop = False
        Me.Stack3c.Visible = False
        '
        'Stack3b
        '
        Me.Stack3b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack3b.BackColor = System.Drawing.Color.Transparent
        Me.Stack3b.Location = New System.Drawing.Point(242, 351)
        Me.Stack3b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack3b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack3b.Name = "Stack3b"
        Me.Stack3b.Size = New System.Drawing.Size(80, 109)
        Me.Stack3b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack3b.TabIndex = 356
        Me.Stack3b.TabStop = False
        Me.Stack3b.Visible = False
        '
        'Stack2e
        '
        Me.Stack2e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack2e.BackColor = System.Drawing.Color.Transparent
        Me.Stack2e.Location = New System.Drawing.Point(131, 426)
        Me.Stack2e.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack2e.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack2e.Name = "Stack2e"
        Me.Stack2e.Size = New System.Drawing.Size(80, 109)
        Me.Stack2e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack2e.TabIndex = 355
        Me.Stack2e.TabStop = False
        Me.Stack2e.Visible = False
        '
        'Stack2d
        '
        Me.Stack2d.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack2d.BackColor = System.Drawing.Color.Transparent
        Me.Stack2d.Location = New System.Drawing.Point(131, 401)
        Me.Stack2d.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack2d.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack2d.Name = "Stack2d"
        Me.Stack2d.Size = New System.Drawing.Size(80, 109)
        Me.Stack2d.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack2d.TabIndex = 354
        Me.Stack2d.TabStop = False
        Me.Stack2d.Visible = False
        '
        'Stack2c
        '
        Me.Stack2c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack2c.BackColor = System.Drawing.Color.Transparent
        Me.Stack2c.Location = New System.Drawing.Point(131, 376)
        Me.Stack2c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack2c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack2c.Name = "Stack2c"
        Me.Stack2c.Size = New System.Drawing.Size(80, 109)
        Me.Stack2c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack2c.TabIndex = 353
        Me.Stack2c.TabStop = False
        Me.Stack2c.Visible = False
        '
        'Stack2b
        '
        Me.Stack2b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack2b.BackColor = System.Drawing.Color.Transparent
        Me.Stack2b.Location = New System.Drawing.Point(131, 351)
        Me.Stack2b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack2b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack2b.Name = "Stack2b"
        Me.Stack2b.Size = New System.Drawing.Size(80, 109)
        Me.Stack2b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack2b.TabIndex = 352
        Me.Stack2b.TabStop = False
        Me.Stack2b.Visible = False
        '
        'Stack1e
        '
        Me.Stack1e.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack1e.BackColor = System.Drawing.Color.Transparent
        Me.Stack1e.Location = New System.Drawing.Point(20, 426)
        Me.Stack1e.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack1e.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack1e.Name = "Stack1e"
        Me.Stack1e.Size = New System.Drawing.Size(80, 109)
        Me.Stack1e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack1e.TabIndex = 351
        Me.Stack1e.TabStop = False
        Me.Stack1e.Visible = False
        '
        'Stack1d
        '
        Me.Stack1d.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack1d.BackColor = System.Drawing.Color.Transparent
        Me.Stack1d.Location = New System.Drawing.Point(20, 401)
        Me.Stack1d.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack1d.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack1d.Name = "Stack1d"
        Me.Stack1d.Size = New System.Drawing.Size(80, 109)
        Me.Stack1d.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack1d.TabIndex = 350
        Me.Stack1d.TabStop = False
        Me.Stack1d.Visible = False
        '
        'Stack1c
        '
        Me.Stack1c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack1c.BackColor = System.Drawing.Color.Transparent
        Me.Stack1c.Location = New System.Drawing.Point(20, 376)
        Me.Stack1c.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack1c.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack1c.Name = "Stack1c"
        Me.Stack1c.Size = New System.Drawing.Size(80, 109)
        Me.Stack1c.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack1c.TabIndex = 349
        Me.Stack1c.TabStop = False
        Me.Stack1c.Visible = False
        '
        'Stack1b
        '
        Me.Stack1b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack1b.BackColor = System.Drawing.Color.Transparent
        Me.Stack1b.Location = New System.Drawing.Point(20, 351)
        Me.Stack1b.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack1b.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack1b.Name = "Stack1b"
        Me.Stack1b.Size = New System.Drawing.Size(80, 109)
        Me.Stack1b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack1b.TabIndex = 348
        Me.Stack1b.TabStop = False
        Me.Stack1b.Visible = False
        '
        'Stack4a
        '
        Me.Stack4a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack4a.BackColor = System.Drawing.Color.Transparent
        Me.Stack4a.Location = New System.Drawing.Point(353, 326)
        Me.Stack4a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack4a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack4a.Name = "Stack4a"
        Me.Stack4a.Size = New System.Drawing.Size(80, 109)
        Me.Stack4a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack4a.TabIndex = 346
        Me.Stack4a.TabStop = False
        Me.Stack4a.Visible = False
        '
        'Stack3a
        '
        Me.Stack3a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack3a.BackColor = System.Drawing.Color.Transparent
        Me.Stack3a.Location = New System.Drawing.Point(242, 326)
        Me.Stack3a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack3a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack3a.Name = "Stack3a"
        Me.Stack3a.Size = New System.Drawing.Size(80, 109)
        Me.Stack3a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack3a.TabIndex = 345
        Me.Stack3a.TabStop = False
        Me.Stack3a.Visible = False
        '
        'Stack2a
        '
        Me.Stack2a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack2a.BackColor = System.Drawing.Color.Transparent
        Me.Stack2a.Location = New System.Drawing.Point(131, 326)
        Me.Stack2a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack2a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack2a.Name = "Stack2a"
        Me.Stack2a.Size = New System.Drawing.Size(80, 109)
        Me.Stack2a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack2a.TabIndex = 344
        Me.Stack2a.TabStop = False
        Me.Stack2a.Visible = False
        '
        'Stack1a
        '
        Me.Stack1a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stack1a.BackColor = System.Drawing.Color.Transparent
        Me.Stack1a.Location = New System.Drawing.Point(20, 326)
        Me.Stack1a.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Stack1a.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Stack1a.Name = "Stack1a"
        Me.Stack1a.Size = New System.Drawing.Size(80, 109)
        Me.Stack1a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Stack1a.TabIndex = 343
        Me.Stack1a.TabStop = False
        Me.Stack1a.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(468, 455)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 37)
        Me.cmdExit.TabIndex = 342
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPause
        '
        Me.cmdPause.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPause.Enabled = False
        Me.cmdPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPause.Location = New System.Drawing.Point(468, 412)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(80, 37)
        Me.cmdPause.TabIndex = 341
        Me.cmdPause.Text = "Pau&se"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'cmdTakeScore
        '
        Me.cmdTakeScore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTakeScore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTakeScore.Location = New System.Drawing.Point(468, 283)
        Me.cmdTakeScore.Name = "cmdTakeScore"
        Me.cmdTakeScore.Size = New System.Drawing.Size(80, 37)
        Me.cmdTakeScore.TabIndex = 340
        Me.cmdTakeScore.Text = "cmdTakeScore"
        Me.cmdTakeScore.UseVisualStyleBackColor = True
        Me.cmdTakeScore.Visible = False
        '
        'cmdPlay
        '
        Me.cmdPlay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlay.Location = New System.Drawing.Point(468, 369)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(80, 37)
        Me.cmdPlay.TabIndex = 339
        Me.cmdPlay.Text = "&Play"
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'picSplashScreen4
        '
        Me.picSplashScreen4.BackColor = System.Drawing.Color.Transparent
        Me.picSplashScreen4.Image = CType(resources.GetObject("picSplashScreen4.Image"), System.Drawing.Image)
        Me.picSplashScreen4.Location = New System.Drawing.Point(136, 439)
        Me.picSplashScreen4.Name = "picSplashScreen4"
        Me.picSplashScreen4.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen4.TabIndex = 371
        Me.picSplashScreen4.TabStop = False
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(592, 79)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(117, 85)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 375
        Me.picDecorative1.TabStop = False
        Me.picDecorative1.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Info
        Me.lblMessage.Location = New System.Drawing.Point(8, 89)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(287, 80)
        Me.lblMessage.TabIndex = 378
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMessage.Visible = False
        '
        'StatusBar
        '
        Me.StatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusMakeBonus, Me.statusCardTotald, Me.statusTimerInfo})
        Me.StatusBar.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(792, 22)
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 379
        Me.StatusBar.Text = "statusTimerInfo"
        '
        'statusMakeBonus
        '
        Me.statusMakeBonus.BackColor = System.Drawing.SystemColors.Control
        Me.statusMakeBonus.Margin = New System.Windows.Forms.Padding(0, 3, 15, 2)
        Me.statusMakeBonus.Name = "statusMakeBonus"
        Me.statusMakeBonus.Size = New System.Drawing.Size(intDefaultCardsUsedPoints, 17)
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
        Me.statusTimerInfo.Size = New System.Drawing.Size(573, 17)
        Me.statusTimerInfo.Spring = True
        Me.statusTimerInfo.Text = "statusTimerInfo"
        Me.statusTimerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrLogoTimer
        '
        Me.tmrLogoTimer.Enabled = True
        Me.tmrLogoTimer.Interval = 50
        '
        'tmrStartBlinkTimer
        '
        Me.tmrStartBlinkTimer.Interval = 5000
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'tmrGameTimer
        '
        Me.tmrGameTimer.Interval = 500
        '
        'lblCardsUsed
        '
        Me.lblCardsUsed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCardsUsed.BackColor = System.Drawing.Color.Transparent
        Me.lblCardsUsed.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCardsUsed.ForeColor = System.Drawing.SystemColors.Info
        Me.lblCardsUsed.Location = New System.Drawing.Point(554, 414)
        Me.lblCardsUsed.Name = "lblCardsUsed"
        Me.lblCardsUsed.Size = New System.Drawing.Size(155, 32)
        Me.lblCardsUsed.TabIndex = 380
        Me.lblCardsUsed.Text = "lblCardsUsed"
        Me.lblCardsUsed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCardsUsed.Visible = False
        '
        'lblTwentyOnes
        '
        Me.lblTwentyOnes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTwentyOnes.BackColor = System.Drawing.Color.Transparent
        Me.lblTwentyOnes.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwentyOnes.ForeColor = System.Drawing.SystemColors.Info
        Me.lblTwentyOnes.Location = New System.Drawing.Point(554, 285)
        Me.lblTwentyOnes.Name = "lblTwentyOnes"
        Me.lblTwentyOnes.Size = New System.Drawing.Size(155, 32)
        Me.lblTwentyOnes.TabIndex = 381
        Me.lblTwentyOnes.Text = "lblTwentyOnes"
        Me.lblTwentyOnes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTwentyOnes.Visible = False
        '
        'TwentyOneBar
        '
        Me.TwentyOneBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TwentyOneBar.Location = New System.Drawing.Point(15, 247)
        Me.TwentyOneBar.Name = "TwentyOneBar"
        Me.TwentyOneBar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TwentyOneBar.Size = New System.Drawing.Size(418, intDefaultTwentyOneTimer)
        Me.TwentyOneBar.Step = 1
        Me.TwentyOneBar.TabIndex = 382
        Me.TwentyOneBar.Visible = False
        '
        'lblBonus
        '
        Me.lblBonus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBonus.BackColor = System.Drawing.Color.Transparent
        Me.lblBonus.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonus.ForeColor = System.Drawing.SystemColors.Info
        Me.lblBonus.Location = New System.Drawing.Point(554, 371)
        Me.lblBonus.Name = "lblBonus"
        Me.lblBonus.Size = New System.Drawing.Size(155, 32)
        Me.lblBonus.TabIndex = 383
        Me.lblBonus.Text = "lblBonus"
        Me.lblBonus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBonus.Visible = False
        '
        'lblTwentyOneTimer
        '
        Me.lblTwentyOneTimer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTwentyOneTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblTwentyOneTimer.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwentyOneTimer.ForeColor = System.Drawing.Color.Lime
        Me.lblTwentyOneTimer.Location = New System.Drawing.Point(26, 225)
        Me.lblTwentyOneTimer.Name = "lblTwentyOneTimer"
        Me.lblTwentyOneTimer.Size = New System.Drawing.Size(407, 18)
        Me.lblTwentyOneTimer.TabIndex = 384
        Me.lblTwentyOneTimer.Text = "lblTwentyOneTimer"
        Me.lblTwentyOneTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTwentyOneTimer.Visible = False
        '
        'lblMultiplier
        '
        Me.lblMultiplier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMultiplier.BackColor = System.Drawing.Color.Transparent
        Me.lblMultiplier.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiplier.ForeColor = System.Drawing.SystemColors.Info
        Me.lblMultiplier.Location = New System.Drawing.Point(554, 328)
        Me.lblMultiplier.Name = "lblMultiplier"
        Me.lblMultiplier.Size = New System.Drawing.Size(155, 32)
        Me.lblMultiplier.TabIndex = 385
        Me.lblMultiplier.Text = "lblMultiplier"
        Me.lblMultiplier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMultiplier.Visible = False
        '
        'UpCard1
        '
        Me.UpCard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard1.BackColor = System.Drawing.Color.Transparent
        Me.UpCard1.Location = New System.Drawing.Point(353, 70)
        Me.UpCard1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard1.Name = "UpCard1"
        Me.UpCard1.Size = New System.Drawing.Size(80, 109)
        Me.UpCard1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard1.TabIndex = 386
        Me.UpCard1.TabStop = False
        Me.UpCard1.Visible = False
        '
        'UpCard2
        '
        Me.UpCard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard2.BackColor = System.Drawing.Color.Transparent
        Me.UpCard2.Location = New System.Drawing.Point(368, 70)
        Me.UpCard2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard2.Name = "UpCard2"
        Me.UpCard2.Size = New System.Drawing.Size(80, 109)
        Me.UpCard2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard2.TabIndex = 387
        Me.UpCard2.TabStop = False
        Me.UpCard2.Visible = False
        '
        'UpCard3
        '
        Me.UpCard3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard3.BackColor = System.Drawing.Color.Transparent
        Me.UpCard3.Location = New System.Drawing.Point(383, 70)
        Me.UpCard3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard3.Name = "UpCard3"
        Me.UpCard3.Size = New System.Drawing.Size(80, 109)
        Me.UpCard3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard3.TabIndex = 388
        Me.UpCard3.TabStop = False
        Me.UpCard3.Visible = False
        '
        'UpCard4
        '
        Me.UpCard4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard4.BackColor = System.Drawing.Color.Transparent
        Me.UpCard4.Location = New System.Drawing.Point(397, 70)
        Me.UpCard4.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard4.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard4.Name = "UpCard4"
        Me.UpCard4.Size = New System.Drawing.Size(80, 109)
        Me.UpCard4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard4.TabIndex = 389
        Me.UpCard4.TabStop = False
        Me.UpCard4.Visible = False
        '
        'UpCard5
        '
        Me.UpCard5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard5.BackColor = System.Drawing.Color.Transparent
        Me.UpCard5.Location = New System.Drawing.Point(412, 70)
        Me.UpCard5.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard5.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard5.Name = "UpCard5"
        Me.UpCard5.Size = New System.Drawing.Size(80, 109)
        Me.UpCard5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard5.TabIndex = 390
        Me.UpCard5.TabStop = False
        Me.UpCard5.Visible = False
        '
        'Upcard6
        '
        Me.Upcard6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard6.BackColor = System.Drawing.Color.Transparent
        Me.Upcard6.Location = New System.Drawing.Point(427, 70)
        Me.Upcard6.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard6.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard6.Name = "Upcard6"
        Me.Upcard6.Size = New System.Drawing.Size(80, 109)
        Me.Upcard6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard6.TabIndex = 391
        Me.Upcard6.TabStop = False
        Me.Upcard6.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(413, 70)
        Me.PictureBox1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.PictureBox1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 109)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 392
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'UpCard7
        '
        Me.UpCard7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard7.BackColor = System.Drawing.Color.Transparent
        Me.UpCard7.Location = New System.Drawing.Point(442, 70)
        Me.UpCard7.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard7.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard7.Name = "UpCard7"
        Me.UpCard7.Size = New System.Drawing.Size(80, 109)
        Me.UpCard7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard7.TabIndex = 393
        Me.UpCard7.TabStop = False
        Me.UpCard7.Visible = False
        '
        'UpCard8
        '
        Me.UpCard8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard8.BackColor = System.Drawing.Color.Transparent
        Me.UpCard8.Location = New System.Drawing.Point(457, 70)
        Me.UpCard8.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard8.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard8.Name = "UpCard8"
        Me.UpCard8.Size = New System.Drawing.Size(80, 109)
        Me.UpCard8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard8.TabIndex = 394
        Me.UpCard8.TabStop = False
        Me.UpCard8.Visible = False
        '
        'UpCard9
        '
        Me.UpCard9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard9.BackColor = System.Drawing.Color.Transparent
        Me.UpCard9.Location = New System.Drawing.Point(472, 70)
        Me.UpCard9.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard9.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard9.Name = "UpCard9"
        Me.UpCard9.Size = New System.Drawing.Size(80, 109)
        Me.UpCard9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard9.TabIndex = 395
        Me.UpCard9.TabStop = False
        Me.UpCard9.Visible = False
        '
        'UpCard10
        '
        Me.UpCard10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard10.BackColor = System.Drawing.Color.Transparent
        Me.UpCard10.Location = New System.Drawing.Point(487, 70)
        Me.UpCard10.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard10.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard10.Name = "UpCard10"
        Me.UpCard10.Size = New System.Drawing.Size(80, 109)
        Me.UpCard10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard10.TabIndex = 396
        Me.UpCard10.TabStop = False
        Me.UpCard10.Visible = False
        '
        'lbl21Count
        '
        Me.lbl21Count.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl21Count.BackColor = System.Drawing.Color.Transparent
        Me.lbl21Count.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21Count.ForeColor = System.Drawing.Color.Lime
        Me.lbl21Count.Location = New System.Drawing.Point(714, 285)
        Me.lbl21Count.Name = "lbl21Count"
        Me.lbl21Count.Size = New System.Drawing.Size(78, 32)
        Me.lbl21Count.TabIndex = 397
        Me.lbl21Count.Text = "lbl21Count"
        Me.lbl21Count.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl21Count.Visible = False
        '
        'lblMScore
        '
        Me.lblMScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMScore.BackColor = System.Drawing.Color.Transparent
        Me.lblMScore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMScore.ForeColor = System.Drawing.Color.Lime
        Me.lblMScore.Location = New System.Drawing.Point(714, 328)
        Me.lblMScore.Name = "lblMScore"
        Me.lblMScore.Size = New System.Drawing.Size(78, 32)
        Me.lblMScore.TabIndex = 398
        Me.lblMScore.Text = "lblMScore"
        Me.lblMScore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMScore.Visible = False
        '
        'lblBonusS
        '
        Me.lblBonusS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBonusS.BackColor = System.Drawing.Color.Transparent
        Me.lblBonusS.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonusS.ForeColor = System.Drawing.Color.Lime
        Me.lblBonusS.Location = New System.Drawing.Point(714, 371)
        Me.lblBonusS.Name = "lblBonusS"
        Me.lblBonusS.Size = New System.Drawing.Size(78, 32)
        Me.lblBonusS.TabIndex = 399
        Me.lblBonusS.Text = "lblBonusS"
        Me.lblBonusS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBonusS.Visible = False
        '
        'lblUsed
        '
        Me.lblUsed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUsed.BackColor = System.Drawing.Color.Transparent
        Me.lblUsed.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsed.ForeColor = System.Drawing.Color.Lime
        Me.lblUsed.Location = New System.Drawing.Point(714, 414)
        Me.lblUsed.Name = "lblUsed"
        Me.lblUsed.Size = New System.Drawing.Size(78, 32)
        Me.lblUsed.TabIndex = 400
        Me.lblUsed.Text = "lblUsed"
        Me.lblUsed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUsed.Visible = False
        '
        'tmrTwentyOneTimer
        '
        Me.tmrTwentyOneTimer.Interval = intDefaultTwentyOnePoints
        '
        'lblTip
        '
        Me.lblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTip.Location = New System.Drawing.Point(68, 515)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(707, 20)
        Me.lblTip.TabIndex = 1023
        Me.lblTip.Text = "lblTip"
        '
        'lblGameTip
        '
        Me.lblGameTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGameTip.BackColor = System.Drawing.Color.Transparent
        Me.lblGameTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGameTip.Location = New System.Drawing.Point(11, 515)
        Me.lblGameTip.Name = "lblGameTip"
        Me.lblGameTip.Size = New System.Drawing.Size(51, 20)
        Me.lblGameTip.TabIndex = 1022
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
        Me.Deck0.TabIndex = 1024
        Me.Deck0.TabStop = False
        Me.Deck0.Visible = False
        '
        'frmRushTo21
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
        Me.Controls.Add(Me.lblUsed)
        Me.Controls.Add(Me.lblBonusS)
        Me.Controls.Add(Me.lblMScore)
        Me.Controls.Add(Me.lbl21Count)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.UpCard1)
        Me.Controls.Add(Me.UpCard2)
        Me.Controls.Add(Me.UpCard3)
        Me.Controls.Add(Me.UpCard4)
        Me.Controls.Add(Me.UpCard5)
        Me.Controls.Add(Me.Upcard6)
        Me.Controls.Add(Me.lblMultiplier)
        Me.Controls.Add(Me.lblTwentyOneTimer)
        Me.Controls.Add(Me.lblBonus)
        Me.Controls.Add(Me.TwentyOneBar)
        Me.Controls.Add(Me.lblTwentyOnes)
        Me.Controls.Add(Me.lblCardsUsed)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.picSplashScreen4)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.picSplashScreen3)
        Me.Controls.Add(Me.picSplashScreen5)
        Me.Controls.Add(Me.picSplashScreen2)
        Me.Controls.Add(Me.picSplashScreen1)
        Me.Controls.Add(Me.cmdPass)
        Me.Controls.Add(Me.Stack4e)
        Me.Controls.Add(Me.Stack4d)
        Me.Controls.Add(Me.Stack4c)
        Me.Controls.Add(Me.Stack4b)
        Me.Controls.Add(Me.Stack3e)
        Me.Controls.Add(Me.Stack3d)
        Me.Controls.Add(Me.Stack3c)
        Me.Controls.Add(Me.Stack3b)
        Me.Controls.Add(Me.Stack2e)
        Me.Controls.Add(Me.Stack2d)
        Me.Controls.Add(Me.Stack2c)
        Me.Controls.Add(Me.Stack2b)
        Me.Controls.Add(Me.Stack1e)
        Me.Controls.Add(Me.Stack1d)
        Me.Controls.Add(Me.Stack1c)
        Me.Controls.Add(Me.Stack1b)
        Me.Controls.Add(Me.Stack4a)
        Me.Controls.Add(Me.Stack3a)
        Me.Controls.Add(Me.Stack2a)
        Me.Controls.Add(Me.Stack1a)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.cmdTakeScore)
        Me.Controls.Add(Me.cmdPlay)
        Me.Controls.Add(Me.lblTimeRemaining)
        Me.Controls.Add(Me.TimerBar)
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
        Me.Controls.Add(Me.cmdHit4)
        Me.Controls.Add(Me.cmdHit3)
        Me.Controls.Add(Me.cmdHit2)
        Me.Controls.Add(Me.cmdHit1)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblHighScore)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.lblPartOf)
        Me.Controls.Add(Me.lblZalbeVanPresents)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.UpCard7)
        Me.Controls.Add(Me.UpCard8)
        Me.Controls.Add(Me.UpCard9)
        Me.Controls.Add(Me.UpCard10)
        Me.Controls.Add(Me.lblGameName)
        Me.Controls.Add(Me.lblTotal4)
        Me.Controls.Add(Me.lblTotal3)
        Me.Controls.Add(Me.lblTotal2)
        Me.Controls.Add(Me.lblTotal1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.Info
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(830, 640)
        Me.MinimumSize = New System.Drawing.Size(800, 598)
        Me.Name = "frmRushTo21"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRushTo21"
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
        CType(Me.picSplashScreen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack4e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack4d, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack4c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack4b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack3e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack3d, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack3c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack3b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack2e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack2d, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack2c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack2b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack1e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack1d, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack1c, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack1b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack4a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stack1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        CType(Me.UpCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
