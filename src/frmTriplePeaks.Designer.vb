Partial Class frmTriplePeaks
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents statusMakeBonus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusCardTotald As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusTimerInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrGameTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrLogoTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents GameToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSaveFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAstronaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlueCheckers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIsland As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGoldenRod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFrog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMagenta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClouds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSandDune As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTurquoise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPlaySounds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGameOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighScoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearHighScores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewHighScores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuVisitTheHighScoreWebSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegistration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRules As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrEndBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tmrScoreMessageTimer As System.Windows.Forms.Timer
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tmrSmileyTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrStartBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents FieldCard23 As System.Windows.Forms.PictureBox

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Me.FieldCard1 = New PictureBox()
        Me.FieldCard2 = New PictureBox()
        Me.FieldCard3 = New PictureBox()
        Me.FieldCard4 = New PictureBox()
        Me.FieldCard5 = New PictureBox()
        Me.FieldCard6 = New PictureBox()
        Me.FieldCard7 = New PictureBox()
        Me.FieldCard8 = New PictureBox()
        Me.FieldCard9 = New PictureBox()
        Me.FieldCard10 = New PictureBox()
        Me.FieldCard11 = New PictureBox()
        Me.FieldCard12 = New PictureBox()
        Me.FieldCard13 = New PictureBox()
        Me.FieldCard14 = New PictureBox()
        Me.FieldCard15 = New PictureBox()
        Me.FieldCard16 = New PictureBox()
        Me.FieldCard17 = New PictureBox()
        Me.FieldCard18 = New PictureBox()
        Me.FieldCard19 = New PictureBox()
        Me.FieldCard20 = New PictureBox()
        Me.FieldCard21 = New PictureBox()
        Me.FieldCard22 = New PictureBox()
        Me.FieldCard23 = New PictureBox()
        Me.FieldCard24 = New PictureBox()
        Me.FieldCard25 = New PictureBox()
        Me.FieldCard26 = New PictureBox()
        Me.FieldCard27 = New PictureBox()
        Me.FieldCard28 = New PictureBox()
        Me.Deck0 = New PictureBox()
        Me.Deck1 = New PictureBox()
        Me.Deck2 = New PictureBox()
        Me.Deck3 = New PictureBox()
        Me.Deck4 = New PictureBox()
        Me.Deck5 = New PictureBox()
        Me.Deck6 = New PictureBox()
        Me.Deck7 = New PictureBox()
        Me.Deck8 = New PictureBox()
        Me.Deck9 = New PictureBox()
        Me.Deck10 = New PictureBox()
        Me.Deck11 = New PictureBox()
        Me.Deck12 = New PictureBox()
        Me.Deck13 = New PictureBox()
        Me.Deck14 = New PictureBox()
        Me.Deck15 = New PictureBox()
        Me.Deck16 = New PictureBox()
        Me.Deck17 = New PictureBox()
        Me.Deck18 = New PictureBox()
        Me.Deck19 = New PictureBox()
        Me.Deck20 = New PictureBox()
        Me.Deck21 = New PictureBox()
        Me.Deck22 = New PictureBox()
        Me.Deck23 = New PictureBox()
        Me.Deck24 = New PictureBox()
        Me.Deck25 = New PictureBox()
        Me.Deck26 = New PictureBox()
        Me.Deck27 = New PictureBox()
        Me.Deck28 = New PictureBox()
        Me.Deck29 = New PictureBox()
        Me.Deck30 = New PictureBox()
        Me.Deck31 = New PictureBox()
        Me.Deck32 = New PictureBox()
        Me.Deck33 = New PictureBox()
        Me.Deck34 = New PictureBox()
        Me.Deck35 = New PictureBox()
        Me.Deck36 = New PictureBox()
        Me.Deck37 = New PictureBox()
        Me.Deck38 = New PictureBox()
        Me.Deck39 = New PictureBox()
        Me.Deck40 = New PictureBox()
        Me.Deck41 = New PictureBox()
        Me.Deck42 = New PictureBox()
        Me.Deck43 = New PictureBox()
        Me.Deck44 = New PictureBox()
        Me.Deck45 = New PictureBox()
        Me.Deck46 = New PictureBox()
        Me.Deck47 = New PictureBox()
        Me.Deck48 = New PictureBox()
        Me.Deck49 = New PictureBox()
        Me.Deck50 = New PictureBox()
        Me.Deck51 = New PictureBox()
        Me.Deck52 = New PictureBox()
        Me.UpCard1 = New PictureBox()
        Me.Upcard2 = New PictureBox()
        Me.Upcard3 = New PictureBox()
        Me.Upcard4 = New PictureBox()
        Me.Upcard5 = New PictureBox()
        Me.Upcard6 = New PictureBox()
        Me.Upcard7 = New PictureBox()
        Me.Upcard8 = New PictureBox()
        Me.Upcard9 = New PictureBox()
        Me.Upcard10 = New PictureBox()
        Me.Upcard11 = New PictureBox()
        Me.Upcard12 = New PictureBox()
        Me.Upcard13 = New PictureBox()
        Me.Upcard14 = New PictureBox()
        Me.Upcard15 = New PictureBox()
        Me.Upcard16 = New PictureBox()
        Me.Upcard17 = New PictureBox()
        Me.Upcard18 = New PictureBox()
        Me.Upcard19 = New PictureBox()
        Me.Upcard20 = New PictureBox()
        Me.Upcard21 = New PictureBox()
        Me.Upcard22 = New PictureBox()
        Me.Upcard23 = New PictureBox()
        Me.Upcard24 = New PictureBox()
        Me.Upcard25 = New PictureBox()
        Me.Upcard26 = New PictureBox()
        Me.Upcard27 = New PictureBox()
        Me.Upcard28 = New PictureBox()
        Me.UpCard29 = New PictureBox()
        Me.UpCard30 = New PictureBox()
        Me.UpCard31 = New PictureBox()
        Me.UpCard32 = New PictureBox()
        Me.UpCard33 = New PictureBox()
        Me.UpCard34 = New PictureBox()
        Me.UpCard35 = New PictureBox()
        Me.UpCard36 = New PictureBox()
        Me.UpCard37 = New PictureBox()
        Me.UpCard38 = New PictureBox()
        Me.UpCard39 = New PictureBox()
        Me.UpCard40 = New PictureBox()
        Me.UpCard41 = New PictureBox()
        Me.UpCard42 = New PictureBox()
        Me.UpCard43 = New PictureBox()
        Me.UpCard44 = New PictureBox()
        Me.UpCard45 = New PictureBox()
        Me.UpCard46 = New PictureBox()
        Me.UpCard47 = New PictureBox()
        Me.UpCard48 = New PictureBox()
        Me.UpCard49 = New PictureBox()
        Me.UpCard50 = New PictureBox()
        Me.UpCard51 = New PictureBox()
        Me.UpCard52 = New PictureBox()
        Me.picSplashScreen1 = New PictureBox()
        Me.picSplashScreen2 = New PictureBox()
        Me.picSplashScreen3 = New PictureBox()
        Me.picSplashScreen4 = New PictureBox()
        Me.picSplashScreen5 = New PictureBox()
        Me.picSplashScreen6 = New PictureBox()
        Me.picSplashScreen7 = New PictureBox()
        Me.picSplashScreen8 = New PictureBox()
        Me.picSplashScreen9 = New PictureBox()
        Me.picSplashScreen10 = New PictureBox()
        Me.picDecorative1 = New PictureBox()
        Me.picPeakImage = New PictureBox()
        Me.lblZalbeVanPresents = New Label()
        Me.lblGameName = New Label()
        Me.lblPartOf = New Label()
        Me.lblGameTip = New Label()
        Me.lblTip = New Label()
        Me.lblScore = New Label()
        Me.lblHighScore = New Label()
        Me.lblTimeRemaining = New Label()
        Me.lblPeak1Complete = New Label()
        Me.lblPeak2Complete = New Label()
        Me.lblPeak3Complete = New Label()
        Me.lblRound = New Label()
        Me.lblRemaining = New Label()
        Me.lblNextCardValue = New Label()
        Me.lblCurrentRun = New Label()
        Me.lblMessage = New Label()
        Me.lblLongRun = New Label()
        Me.lblScoreLabel = New Label()
        Me.cmdPlay = New Button()
        Me.cmdPause = New Button()
        Me.cmdTakeScore = New Button()
        Me.cmdExit = New Button()
        Me.TimerBar = New ProgressBar()
        Me.tmrGameTimer = New Timer(Me.components)
        Me.tmrLogoTimer = New Timer(Me.components)
        Me.tmrStartBlinkTimer = New Timer(Me.components)
        Me.tmrEndBlinkTimer = New Timer(Me.components)
        Me.tmrSmileyTimer = New Timer(Me.components)
        Me.tmrScoreMessageTimer = New Timer(Me.components)
        Me.tmrLongRunTimer = New Timer(Me.components)
        Me.tmrScoringLabelTimer = New Timer(Me.components)
        Me.dlgOpenFile = New OpenFileDialog()
        Me.dlgSaveFile = New SaveFileDialog()
        Me.StatusBar = New StatusStrip()
        Me.statusMakeBonus = New ToolStripStatusLabel()
        Me.statusCardTotald = New ToolStripStatusLabel()
        Me.statusTimerInfo = New ToolStripStatusLabel()
        Me.MenuStrip1 = New MenuStrip()
        Me.GameToolStripMenuItem1 = New ToolStripMenuItem()
        Me.mnuPlay = New ToolStripMenuItem()
        Me.mnuPause = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.mnuSaveFile = New ToolStripMenuItem()
        Me.mnuOpenFile = New ToolStripMenuItem()
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.mnuExit = New ToolStripMenuItem()
        Me.GameToolStripMenuItem = New ToolStripMenuItem()
        Me.mnuDeck = New ToolStripMenuItem()
        Me.mnuAstronaut = New ToolStripMenuItem()
        Me.mnuBlueCheckers = New ToolStripMenuItem()
        Me.mnuIsland = New ToolStripMenuItem()
        Me.mnuGoldenRod = New ToolStripMenuItem()
        Me.mnuFrog = New ToolStripMenuItem()
        Me.mnuMagenta = New ToolStripMenuItem()
        Me.mnuClouds = New ToolStripMenuItem()
        Me.mnuRose = New ToolStripMenuItem()
        Me.mnuSandDune = New ToolStripMenuItem()
        Me.mnuCar = New ToolStripMenuItem()
        Me.mnuFish = New ToolStripMenuItem()
        Me.mnuTurquoise = New ToolStripMenuItem()
        Me.mnuPlaySounds = New ToolStripMenuItem()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.mnuGameOptions = New ToolStripMenuItem()
        Me.mnuShowBackgroundImage = New ToolStripMenuItem()
        Me.HighScoresToolStripMenuItem = New ToolStripMenuItem()
        Me.mnuClearHighScores = New ToolStripMenuItem()
        Me.mnuViewHighScores = New ToolStripMenuItem()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.mnuVisitTheHighScoreWebSite = New ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New ToolStripMenuItem()
        Me.mnuRegistration = New ToolStripMenuItem()
        Me.mnuRules = New ToolStripMenuItem()
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.mnuAbout = New ToolStripMenuItem()
        Dim i As Integer
        Dim FieldCards() As PictureBox = {Me.FieldCard1, Me.FieldCard2, Me.FieldCard3, Me.FieldCard4, Me.FieldCard5,
            Me.FieldCard6, Me.FieldCard7, Me.FieldCard8, Me.FieldCard9, Me.FieldCard10, Me.FieldCard11, Me.FieldCard12,
            Me.FieldCard13, Me.FieldCard14, Me.FieldCard15, Me.FieldCard16, Me.FieldCard17, Me.FieldCard18, Me.FieldCard19,
            Me.FieldCard20, Me.FieldCard21, Me.FieldCard22, Me.FieldCard23, Me.FieldCard24, Me.FieldCard25, Me.FieldCard26,
            Me.FieldCard27, Me.FieldCard28}
        Dim DeckCards() As PictureBox = {Me.Deck0, Me.Deck1, Me.Deck2, Me.Deck3, Me.Deck4, Me.Deck5, Me.Deck6, Me.Deck7,
            Me.Deck8, Me.Deck9, Me.Deck10, Me.Deck11, Me.Deck12, Me.Deck13, Me.Deck14, Me.Deck15, Me.Deck16, Me.Deck17,
            Me.Deck18, Me.Deck19, Me.Deck20, Me.Deck21, Me.Deck22, Me.Deck23, Me.Deck24, Me.Deck25, Me.Deck26, Me.Deck27,
            Me.Deck28, Me.Deck29, Me.Deck30, Me.Deck31, Me.Deck32, Me.Deck33, Me.Deck34, Me.Deck35, Me.Deck36, Me.Deck37,
            Me.Deck38, Me.Deck39, Me.Deck40, Me.Deck41, Me.Deck42, Me.Deck43, Me.Deck44, Me.Deck45, Me.Deck46, Me.Deck47,
            Me.Deck48, Me.Deck49, Me.Deck50, Me.Deck51, Me.Deck52}
        Dim UpCards() As PictureBox = {Me.UpCard1, Me.Upcard2, Me.Upcard3, Me.Upcard4, Me.Upcard5, Me.Upcard6, Me.Upcard7,
            Me.Upcard8, Me.Upcard9, Me.Upcard10, Me.Upcard11, Me.Upcard12, Me.Upcard13, Me.Upcard14, Me.Upcard15, Me.Upcard16,
            Me.Upcard17, Me.Upcard18, Me.Upcard19, Me.Upcard20, Me.Upcard21, Me.Upcard22, Me.Upcard23, Me.Upcard24, Me.Upcard25,
            Me.Upcard26, Me.Upcard27, Me.Upcard28, Me.UpCard29, Me.UpCard30, Me.UpCard31, Me.UpCard32, Me.UpCard33, Me.UpCard34,
            Me.UpCard35, Me.UpCard36, Me.UpCard37, Me.UpCard38, Me.UpCard39, Me.UpCard40, Me.UpCard41, Me.UpCard42, Me.UpCard43,
            Me.UpCard44, Me.UpCard45, Me.UpCard46, Me.UpCard47, Me.UpCard48, Me.UpCard49, Me.UpCard50, Me.UpCard51, Me.UpCard52}
        Dim SplashCards() As PictureBox = {Me.picSplashScreen1, Me.picSplashScreen2, Me.picSplashScreen3, Me.picSplashScreen4,
            Me.picSplashScreen5, Me.picSplashScreen6, Me.picSplashScreen7, Me.picSplashScreen8, Me.picSplashScreen9,
            Me.picSplashScreen10}
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.GameToolStripMenuItem1, Me.GameToolStripMenuItem, Me.HighScoresToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'GameToolStripMenuItem1
        '
        Me.GameToolStripMenuItem1.DropDownItems.AddRange(New ToolStripItem() {Me.mnuPlay, Me.mnuPause, Me.ToolStripSeparator2, Me.mnuSaveFile, Me.mnuOpenFile, Me.ToolStripSeparator5, Me.mnuExit})
        Me.GameToolStripMenuItem1.Name = "GameToolStripMenuItem1"
        Me.GameToolStripMenuItem1.Text = "&Game"
        Me.mnuPlay.Name = "mnuPlay"
        Me.mnuPlay.Text = "&Play"
        Me.mnuPause.Enabled = False
        Me.mnuPause.Name = "mnuPause"
        Me.mnuPause.Text = "Pau&se"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.mnuSaveFile.Enabled = False
        Me.mnuSaveFile.Name = "mnuSaveFile"
        Me.mnuSaveFile.Text = "Sa&ve last game..."
        Me.mnuOpenFile.Name = "mnuOpenFile"
        Me.mnuOpenFile.Text = "&Open saved game..."
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'GameToolStripMenuItem
        '
        Me.GameToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.mnuDeck, Me.mnuPlaySounds, Me.ToolStripSeparator4, Me.mnuGameOptions, Me.mnuShowBackgroundImage})
        Me.GameToolStripMenuItem.Name = "GameToolStripMenuItem"
        Me.GameToolStripMenuItem.Text = "&Options"
        '
        'mnuDeck
        '
        Me.mnuDeck.DropDownItems.AddRange(New ToolStripItem() {Me.mnuAstronaut, Me.mnuBlueCheckers, Me.mnuIsland, Me.mnuGoldenRod, Me.mnuFrog, Me.mnuMagenta, Me.mnuClouds, Me.mnuRose, Me.mnuSandDune, Me.mnuCar, Me.mnuFish, Me.mnuTurquoise})
        Me.mnuDeck.Name = "mnuDeck"
        Me.mnuDeck.Text = "&Deck"
        Me.mnuAstronaut.Name = "mnuAstronaut"
        Me.mnuAstronaut.Text = "Astronaut"
        Me.mnuBlueCheckers.Name = "mnuBlueCheckers"
        Me.mnuBlueCheckers.Text = "Blue Checkers"
        Me.mnuIsland.Name = "mnuIsland"
        Me.mnuIsland.Text = "Desert Island"
        Me.mnuGoldenRod.Name = "mnuGoldenRod"
        Me.mnuGoldenRod.Text = "Phydeaux's Dog House"
        Me.mnuFrog.Name = "mnuFrog"
        Me.mnuFrog.Text = "Frog"
        Me.mnuMagenta.Name = "mnuMagenta"
        Me.mnuMagenta.Text = "Magenta Pattern"
        Me.mnuClouds.Name = "mnuClouds"
        Me.mnuClouds.Text = "Puffy Clouds"
        Me.mnuRose.Name = "mnuRose"
        Me.mnuRose.Text = "Rose"
        Me.mnuSandDune.Name = "mnuSandDune"
        Me.mnuSandDune.Text = "Sand Dune"
        Me.mnuCar.Name = "mnuCar"
        Me.mnuCar.Text = "Toy Cars"
        Me.mnuFish.Name = "mnuFish"
        Me.mnuFish.Text = "Tropical Fish"
        Me.mnuTurquoise.Name = "mnuTurquoise"
        Me.mnuTurquoise.Text = "Turquoise Pattern"
        Me.mnuPlaySounds.Name = "mnuPlaySounds"
        Me.mnuPlaySounds.Text = "&Play Sounds"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.mnuGameOptions.Name = "mnuGameOptions"
        Me.mnuGameOptions.Text = "&Game Options..."
        Me.mnuShowBackgroundImage.Name = "mnuShowBackgroundImage"
        Me.mnuShowBackgroundImage.Text = "&Show background image"
        '
        'HighScoresToolStripMenuItem
        '
        Me.HighScoresToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.mnuClearHighScores, Me.mnuViewHighScores, Me.ToolStripSeparator3, Me.mnuVisitTheHighScoreWebSite})
        Me.HighScoresToolStripMenuItem.Name = "HighScoresToolStripMenuItem"
        Me.HighScoresToolStripMenuItem.Text = "&High Scores"
        Me.mnuClearHighScores.Name = "mnuClearHighScores"
        Me.mnuClearHighScores.Text = "&Clear High Scores..."
        Me.mnuViewHighScores.Name = "mnuViewHighScores"
        Me.mnuViewHighScores.Text = "&View High Scores..."
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.mnuVisitTheHighScoreWebSite.Name = "mnuVisitTheHighScoreWebSite"
        Me.mnuVisitTheHighScoreWebSite.Text = "Visit the High Score &Web Site..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.mnuRegistration, Me.mnuRules, Me.ToolStripSeparator1, Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "H&elp"
        Me.mnuRegistration.Name = "mnuRegistration"
        Me.mnuRegistration.Text = "&Registration..."
        Me.mnuRules.Name = "mnuRules"
        Me.mnuRules.Text = "R&ules..."
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "&About..."
        '
        'FieldCard1 to FieldCard28: the open row 1-10 at the bottom, then 11-19, 20-25 and the peak tops 26-28,
        'each card resting half a card higher across the two cards that CheckForLegalMove says cover it
        '
        Dim intHalfColumn() As Integer = {0, 2, 4, 6, 8, 10, 12, 14, 16, 18, 1, 3, 5, 7, 9, 11, 13, 15, 17, 2, 4, 8, 10, 14, 16, 3, 9, 15}
        For i = 0 To 27
            FieldCards(i).Location = New Point(40 + intHalfColumn(i) * 71 \ 2, If(i < 10, 234, If(i < 19, 186, If(i < 25, 138, 90))))
            FieldCards(i).Name = "FieldCard" & (i + 1)
            FieldCards(i).Size = New Size(71, 96)
            FieldCards(i).SizeMode = PictureBoxSizeMode.StretchImage
            FieldCards(i).Visible = False
        Next
        '
        'Deck0 to Deck52: the stock, Deck1 on top; Deck0 is the card FlipACard turns over
        '
        For i = 0 To 52
            DeckCards(i).Location = New Point(144 - i * 2, 350)
            DeckCards(i).Name = "Deck" & i
            DeckCards(i).Size = New Size(71, 96)
            DeckCards(i).SizeMode = PictureBoxSizeMode.StretchImage
            DeckCards(i).Visible = False
        Next
        '
        'UpCard1 to UpCard52: the up card and the played cards stacked behind it
        '
        For i = 0 To 51
            UpCards(i).Location = New Point(240 + i * 4, 350)
            UpCards(i).Name = If(i > 0 And i < 28, "Upcard", "UpCard") & (i + 1)
            UpCards(i).Size = New Size(71, 96)
            UpCards(i).SizeMode = PictureBoxSizeMode.StretchImage
            UpCards(i).Visible = False
        Next
        '
        'picSplashScreen1 to picSplashScreen10
        '
        For i = 0 To 9
            SplashCards(i).Name = "picSplashScreen" & (i + 1)
            SplashCards(i).Size = New Size(71, 96)
            SplashCards(i).SizeMode = PictureBoxSizeMode.StretchImage
        Next
        '
        'picDecorative1
        '
        Me.picDecorative1.Location = New Point(560, 350)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New Size(96, 75)
        Me.picDecorative1.SizeMode = PictureBoxSizeMode.StretchImage
        Me.picDecorative1.Visible = False
        '
        'picPeakImage
        '
        Me.picPeakImage.Location = New Point(30, 80)
        Me.picPeakImage.Name = "picPeakImage"
        Me.picPeakImage.Size = New Size(730, 260)
        Me.picPeakImage.SizeMode = PictureBoxSizeMode.StretchImage
        Me.picPeakImage.Visible = False
        '
        'lblZalbeVanPresents
        '
        Me.lblZalbeVanPresents.Location = New Point(13, 50)
        Me.lblZalbeVanPresents.Name = "lblZalbeVanPresents"
        Me.lblZalbeVanPresents.Size = New Size(285, 20)
        '
        'lblGameName
        '
        Me.lblGameName.Location = New Point(13, 76)
        Me.lblGameName.Name = "lblGameName"
        Me.lblGameName.Size = New Size(763, 51)
        '
        'lblPartOf
        '
        Me.lblPartOf.Location = New Point(13, 127)
        Me.lblPartOf.Name = "lblPartOf"
        Me.lblPartOf.Size = New Size(420, 20)
        '
        'lblGameTip
        '
        Me.lblGameTip.Location = New Point(10, 515)
        Me.lblGameTip.Name = "lblGameTip"
        Me.lblGameTip.Size = New Size(60, 20)
        '
        'lblTip
        '
        Me.lblTip.Location = New Point(73, 515)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New Size(612, 20)
        '
        'lblScore
        '
        Me.lblScore.Location = New Point(528, 30)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New Size(208, 20)
        Me.lblScore.Visible = False
        '
        'lblHighScore
        '
        Me.lblHighScore.Location = New Point(528, 50)
        Me.lblHighScore.Name = "lblHighScore"
        Me.lblHighScore.Size = New Size(208, 20)
        Me.lblHighScore.Visible = False
        '
        'lblTimeRemaining
        '
        Me.lblTimeRemaining.Location = New Point(8, 30)
        Me.lblTimeRemaining.Name = "lblTimeRemaining"
        Me.lblTimeRemaining.Size = New Size(310, 18)
        Me.lblTimeRemaining.Visible = False
        '
        'lblPeak1Complete
        '
        Me.lblPeak1Complete.Location = New Point(131, 70)
        Me.lblPeak1Complete.Name = "lblPeak1Complete"
        Me.lblPeak1Complete.Size = New Size(100, 18)
        Me.lblPeak1Complete.Visible = False
        '
        'lblPeak2Complete
        '
        Me.lblPeak2Complete.Location = New Point(344, 70)
        Me.lblPeak2Complete.Name = "lblPeak2Complete"
        Me.lblPeak2Complete.Size = New Size(100, 18)
        Me.lblPeak2Complete.Visible = False
        '
        'lblPeak3Complete
        '
        Me.lblPeak3Complete.Location = New Point(557, 70)
        Me.lblPeak3Complete.Name = "lblPeak3Complete"
        Me.lblPeak3Complete.Size = New Size(100, 18)
        Me.lblPeak3Complete.Visible = False
        '
        'lblRound
        '
        Me.lblRound.Location = New Point(40, 452)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New Size(100, 20)
        Me.lblRound.Visible = False
        '
        'lblRemaining
        '
        Me.lblRemaining.Location = New Point(145, 452)
        Me.lblRemaining.Name = "lblRemaining"
        Me.lblRemaining.Size = New Size(100, 20)
        Me.lblRemaining.Visible = False
        '
        'lblNextCardValue
        '
        Me.lblNextCardValue.Location = New Point(250, 452)
        Me.lblNextCardValue.Name = "lblNextCardValue"
        Me.lblNextCardValue.Size = New Size(200, 20)
        Me.lblNextCardValue.Visible = False
        '
        'lblCurrentRun
        '
        Me.lblCurrentRun.Location = New Point(455, 452)
        Me.lblCurrentRun.Name = "lblCurrentRun"
        Me.lblCurrentRun.Size = New Size(200, 20)
        Me.lblCurrentRun.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.Location = New Point(40, 476)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New Size(410, 24)
        Me.lblMessage.Visible = False
        '
        'lblLongRun
        '
        Me.lblLongRun.Location = New Point(455, 476)
        Me.lblLongRun.Name = "lblLongRun"
        Me.lblLongRun.Size = New Size(230, 20)
        Me.lblLongRun.Visible = False
        '
        'lblScoreLabel: the code adds it to the form when a card is played
        '
        Me.lblScoreLabel.Name = "lblScoreLabel"
        '
        'cmdPlay
        '
        Me.cmdPlay.Location = New Point(691, 362)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New Size(89, 37)
        '
        'cmdPause
        '
        Me.cmdPause.Enabled = False
        Me.cmdPause.Location = New Point(691, 406)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New Size(89, 37)
        '
        'cmdTakeScore
        '
        Me.cmdTakeScore.Enabled = False
        Me.cmdTakeScore.Location = New Point(691, 450)
        Me.cmdTakeScore.Name = "cmdTakeScore"
        Me.cmdTakeScore.Size = New Size(89, 37)
        '
        'cmdExit
        '
        Me.cmdExit.Location = New Point(691, 494)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New Size(89, 37)
        '
        'TimerBar
        '
        Me.TimerBar.Location = New Point(8, 51)
        Me.TimerBar.Name = "TimerBar"
        Me.TimerBar.Size = New Size(311, 10)
        Me.TimerBar.Visible = False
        '
        'tmrGameTimer: two ticks per second of TimerBar
        '
        Me.tmrGameTimer.Interval = 500
        '
        'tmrLogoTimer
        '
        Me.tmrLogoTimer.Interval = 50
        '
        'tmrStartBlinkTimer
        '
        Me.tmrStartBlinkTimer.Interval = 5000
        '
        'tmrSmileyTimer
        '
        Me.tmrSmileyTimer.Interval = 500
        '
        'tmrScoreMessageTimer
        '
        Me.tmrScoreMessageTimer.Interval = 500
        '
        'tmrLongRunTimer
        '
        Me.tmrLongRunTimer.Interval = 2000
        '
        'tmrScoringLabelTimer
        '
        Me.tmrScoringLabelTimer.Interval = 750
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New ToolStripItem() {Me.statusMakeBonus, Me.statusCardTotald, Me.statusTimerInfo})
        Me.StatusBar.Name = "StatusBar"
        Me.statusMakeBonus.Name = "statusMakeBonus"
        Me.statusCardTotald.Name = "statusCardTotald"
        Me.statusTimerInfo.Name = "statusTimerInfo"
        '
        'frmTriplePeaks
        '
        Me.ClientSize = New Size(792, 566)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.AddRange(SplashCards)
        Me.Controls.AddRange(New Control() {Me.lblZalbeVanPresents, Me.lblGameName, Me.lblPartOf, Me.lblGameTip, Me.lblTip, Me.lblScore,
            Me.lblHighScore, Me.lblTimeRemaining, Me.lblPeak1Complete, Me.lblPeak2Complete, Me.lblPeak3Complete, Me.lblRound,
            Me.lblRemaining, Me.lblNextCardValue, Me.lblCurrentRun, Me.lblMessage, Me.lblLongRun, Me.cmdPlay, Me.cmdPause,
            Me.cmdTakeScore, Me.cmdExit, Me.TimerBar})
        Me.Controls.AddRange(DeckCards)
        Me.Controls.AddRange(UpCards)
        Me.Controls.AddRange(FieldCards)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.picPeakImage)
        Me.Name = "frmTriplePeaks"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
