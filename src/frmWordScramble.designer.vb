Partial Class frmWordScramble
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordScramble))
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.tmrStartBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.tmrScoreMessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEndBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSmileyTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mnuRules = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrGameTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRegistration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHowToModfyThePhrases = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGameOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusMakeBonus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusCardTotald = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.statusTimerInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuVisitTheHighScoreWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.HighScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearHighScores = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlaySounds = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TopicSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBeforeAndAfter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFamousPhrases = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMisc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMusic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPeopleAndNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlaces = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRandom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSports = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTVAndMovies = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrLogoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.GameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSolveIt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.picGuess8 = New System.Windows.Forms.PictureBox()
        Me.picGuess7 = New System.Windows.Forms.PictureBox()
        Me.picGuess3 = New System.Windows.Forms.PictureBox()
        Me.GuessBar = New System.Windows.Forms.ProgressBar()
        Me.picBox2 = New System.Windows.Forms.PictureBox()
        Me.picGuess1 = New System.Windows.Forms.PictureBox()
        Me.picGuess2 = New System.Windows.Forms.PictureBox()
        Me.picGuess4 = New System.Windows.Forms.PictureBox()
        Me.picGuess5 = New System.Windows.Forms.PictureBox()
        Me.picGuess6 = New System.Windows.Forms.PictureBox()
        Me.picBox1 = New System.Windows.Forms.PictureBox()
        Me.grpPhrase = New System.Windows.Forms.GroupBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lbl90 = New System.Windows.Forms.Label()
        Me.lbl89 = New System.Windows.Forms.Label()
        Me.lbl88 = New System.Windows.Forms.Label()
        Me.lbl87 = New System.Windows.Forms.Label()
        Me.lbl86 = New System.Windows.Forms.Label()
        Me.lbl85 = New System.Windows.Forms.Label()
        Me.lbl84 = New System.Windows.Forms.Label()
        Me.lbl83 = New System.Windows.Forms.Label()
        Me.lbl82 = New System.Windows.Forms.Label()
        Me.lbl81 = New System.Windows.Forms.Label()
        Me.lbl80 = New System.Windows.Forms.Label()
        Me.lbl79 = New System.Windows.Forms.Label()
        Me.lbl78 = New System.Windows.Forms.Label()
        Me.lbl77 = New System.Windows.Forms.Label()
        Me.lbl76 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.lbl23 = New System.Windows.Forms.Label()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.lbl25 = New System.Windows.Forms.Label()
        Me.lbl26 = New System.Windows.Forms.Label()
        Me.lbl27 = New System.Windows.Forms.Label()
        Me.lbl28 = New System.Windows.Forms.Label()
        Me.lbl29 = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.lbl45 = New System.Windows.Forms.Label()
        Me.lbl44 = New System.Windows.Forms.Label()
        Me.lbl43 = New System.Windows.Forms.Label()
        Me.lbl42 = New System.Windows.Forms.Label()
        Me.lbl41 = New System.Windows.Forms.Label()
        Me.lbl40 = New System.Windows.Forms.Label()
        Me.lbl39 = New System.Windows.Forms.Label()
        Me.lbl38 = New System.Windows.Forms.Label()
        Me.lbl37 = New System.Windows.Forms.Label()
        Me.lbl36 = New System.Windows.Forms.Label()
        Me.lbl35 = New System.Windows.Forms.Label()
        Me.lbl34 = New System.Windows.Forms.Label()
        Me.lbl33 = New System.Windows.Forms.Label()
        Me.lbl32 = New System.Windows.Forms.Label()
        Me.lbl31 = New System.Windows.Forms.Label()
        Me.lbl46 = New System.Windows.Forms.Label()
        Me.lbl47 = New System.Windows.Forms.Label()
        Me.lbl48 = New System.Windows.Forms.Label()
        Me.lbl49 = New System.Windows.Forms.Label()
        Me.lbl50 = New System.Windows.Forms.Label()
        Me.lbl51 = New System.Windows.Forms.Label()
        Me.lbl52 = New System.Windows.Forms.Label()
        Me.lbl53 = New System.Windows.Forms.Label()
        Me.lbl54 = New System.Windows.Forms.Label()
        Me.lbl55 = New System.Windows.Forms.Label()
        Me.lbl56 = New System.Windows.Forms.Label()
        Me.lbl57 = New System.Windows.Forms.Label()
        Me.lbl58 = New System.Windows.Forms.Label()
        Me.lbl59 = New System.Windows.Forms.Label()
        Me.lbl60 = New System.Windows.Forms.Label()
        Me.lbl61 = New System.Windows.Forms.Label()
        Me.lbl62 = New System.Windows.Forms.Label()
        Me.lbl63 = New System.Windows.Forms.Label()
        Me.lbl64 = New System.Windows.Forms.Label()
        Me.lbl65 = New System.Windows.Forms.Label()
        Me.lbl66 = New System.Windows.Forms.Label()
        Me.lbl67 = New System.Windows.Forms.Label()
        Me.lbl68 = New System.Windows.Forms.Label()
        Me.lbl69 = New System.Windows.Forms.Label()
        Me.lbl70 = New System.Windows.Forms.Label()
        Me.lbl71 = New System.Windows.Forms.Label()
        Me.lbl72 = New System.Windows.Forms.Label()
        Me.lbl73 = New System.Windows.Forms.Label()
        Me.lbl74 = New System.Windows.Forms.Label()
        Me.lbl75 = New System.Windows.Forms.Label()
        Me.btnZ = New System.Windows.Forms.Button()
        Me.btnY = New System.Windows.Forms.Button()
        Me.btnX = New System.Windows.Forms.Button()
        Me.btnW = New System.Windows.Forms.Button()
        Me.btnV = New System.Windows.Forms.Button()
        Me.btnU = New System.Windows.Forms.Button()
        Me.btnT = New System.Windows.Forms.Button()
        Me.btnS = New System.Windows.Forms.Button()
        Me.btnR = New System.Windows.Forms.Button()
        Me.btnQ = New System.Windows.Forms.Button()
        Me.btnP = New System.Windows.Forms.Button()
        Me.btnO = New System.Windows.Forms.Button()
        Me.btnN = New System.Windows.Forms.Button()
        Me.btnM = New System.Windows.Forms.Button()
        Me.btnL = New System.Windows.Forms.Button()
        Me.btnK = New System.Windows.Forms.Button()
        Me.btnJ = New System.Windows.Forms.Button()
        Me.btnI = New System.Windows.Forms.Button()
        Me.btnH = New System.Windows.Forms.Button()
        Me.btnG = New System.Windows.Forms.Button()
        Me.btnF = New System.Windows.Forms.Button()
        Me.btnE = New System.Windows.Forms.Button()
        Me.btnD = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.btnB = New System.Windows.Forms.Button()
        Me.btnA = New System.Windows.Forms.Button()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSolveIt = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.lblHighScore = New System.Windows.Forms.Label()
        Me.TimerBar = New System.Windows.Forms.ProgressBar()
        Me.cmdPlay = New System.Windows.Forms.Button()
        Me.lblTimeRemaining = New System.Windows.Forms.Label()
        Me.lblZalbeVanPresents = New System.Windows.Forms.Label()
        Me.lblPartOf = New System.Windows.Forms.Label()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblGameName = New System.Windows.Forms.Label()
        Me.lblGameTip = New System.Windows.Forms.Label()
        Me.tmrGuessTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblInformation = New System.Windows.Forms.Label()
        Me.picBox4 = New System.Windows.Forms.PictureBox()
        Me.picBox3 = New System.Windows.Forms.PictureBox()
        Me.picBox5 = New System.Windows.Forms.PictureBox()
        Me.picBox6 = New System.Windows.Forms.PictureBox()
        Me.picBox7 = New System.Windows.Forms.PictureBox()
        Me.picBox9 = New System.Windows.Forms.PictureBox()
        Me.picBox8 = New System.Windows.Forms.PictureBox()
        Me.picBox10 = New System.Windows.Forms.PictureBox()
        Me.picBox11 = New System.Windows.Forms.PictureBox()
        Me.picBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picGuess8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuess6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPhrase.SuspendLayout()
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrStartBlinkTimer
        '
        Me.tmrStartBlinkTimer.Interval = 5000
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'tmrScoreMessageTimer
        '
        Me.tmrScoreMessageTimer.Interval = 500
        '
        'tmrEndBlinkTimer
        '
        '
        'tmrSmileyTimer
        '
        Me.tmrSmileyTimer.Interval = 500
        '
        'mnuRules
        '
        Me.mnuRules.Name = "mnuRules"
        Me.mnuRules.Size = New System.Drawing.Size(256, 22)
        Me.mnuRules.Text = "R&ules..."
        '
        'tmrGameTimer
        '
        Me.tmrGameTimer.Interval = 500
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(253, 6)
        '
        'mnuRegistration
        '
        Me.mnuRegistration.Name = "mnuRegistration"
        Me.mnuRegistration.Size = New System.Drawing.Size(256, 22)
        Me.mnuRegistration.Text = "&Registration..."
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(256, 22)
        Me.mnuAbout.Text = "&About..."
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
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegistration, Me.mnuHowToModfyThePhrases, Me.mnuRules, Me.ToolStripSeparator1, Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "H&elp"
        '
        'mnuHowToModfyThePhrases
        '
        Me.mnuHowToModfyThePhrases.Name = "mnuHowToModfyThePhrases"
        Me.mnuHowToModfyThePhrases.Size = New System.Drawing.Size(256, 22)
        Me.mnuHowToModfyThePhrases.Text = "Ho&w to modfy the game phrases..."
        '
        'mnuGameOptions
        '
        Me.mnuGameOptions.Name = "mnuGameOptions"
        Me.mnuGameOptions.Size = New System.Drawing.Size(159, 22)
        Me.mnuGameOptions.Text = "&Game Options..."
        '
        'statusMakeBonus
        '
        Me.statusMakeBonus.BackColor = System.Drawing.SystemColors.Control
        Me.statusMakeBonus.Margin = New System.Windows.Forms.Padding(0, 3, 15, 2)
        Me.statusMakeBonus.Name = "statusMakeBonus"
        Me.statusMakeBonus.Size = New System.Drawing.Size(100, 17)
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
        'StatusBar
        '
        Me.StatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusMakeBonus, Me.statusCardTotald, Me.statusTimerInfo})
        Me.StatusBar.Location = New System.Drawing.Point(0, 539)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(784, 22)
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 1030
        Me.StatusBar.Text = "statusTimerInfo"
        '
        'statusTimerInfo
        '
        Me.statusTimerInfo.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.statusTimerInfo.Name = "statusTimerInfo"
        Me.statusTimerInfo.Size = New System.Drawing.Size(565, 17)
        Me.statusTimerInfo.Spring = True
        Me.statusTimerInfo.Text = "statusTimerInfo"
        Me.statusTimerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuVisitTheHighScoreWebSite
        '
        Me.mnuVisitTheHighScoreWebSite.Name = "mnuVisitTheHighScoreWebSite"
        Me.mnuVisitTheHighScoreWebSite.Size = New System.Drawing.Size(235, 22)
        Me.mnuVisitTheHighScoreWebSite.Text = "Visit the High Score &Web Site..."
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
        'mnuPlaySounds
        '
        Me.mnuPlaySounds.Name = "mnuPlaySounds"
        Me.mnuPlaySounds.Size = New System.Drawing.Size(159, 22)
        Me.mnuPlaySounds.Text = "&Play Sounds"
        '
        'GameToolStripMenuItem
        '
        Me.GameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlaySounds, Me.ToolStripSeparator6, Me.mnuGameOptions, Me.TopicSelectionToolStripMenuItem})
        Me.GameToolStripMenuItem.Name = "GameToolStripMenuItem"
        Me.GameToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.GameToolStripMenuItem.Text = "&Options"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(156, 6)
        '
        'TopicSelectionToolStripMenuItem
        '
        Me.TopicSelectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeAndAfter, Me.mnuFamousPhrases, Me.mnuMisc, Me.mnuMusic, Me.mnuPeopleAndNames, Me.mnuPlaces, Me.mnuRandom, Me.mnuSports, Me.mnuTVAndMovies})
        Me.TopicSelectionToolStripMenuItem.Name = "TopicSelectionToolStripMenuItem"
        Me.TopicSelectionToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.TopicSelectionToolStripMenuItem.Text = "Topic Selection"
        '
        'mnuBeforeAndAfter
        '
        Me.mnuBeforeAndAfter.Name = "mnuBeforeAndAfter"
        Me.mnuBeforeAndAfter.Size = New System.Drawing.Size(171, 22)
        Me.mnuBeforeAndAfter.Text = "Before and after"
        '
        'mnuFamousPhrases
        '
        Me.mnuFamousPhrases.Name = "mnuFamousPhrases"
        Me.mnuFamousPhrases.Size = New System.Drawing.Size(171, 22)
        Me.mnuFamousPhrases.Text = "Famous phrases"
        '
        'mnuMisc
        '
        Me.mnuMisc.Name = "mnuMisc"
        Me.mnuMisc.Size = New System.Drawing.Size(171, 22)
        Me.mnuMisc.Text = "Miscellaneous"
        '
        'mnuMusic
        '
        Me.mnuMusic.Name = "mnuMusic"
        Me.mnuMusic.Size = New System.Drawing.Size(171, 22)
        Me.mnuMusic.Text = "Music"
        '
        'mnuPeopleAndNames
        '
        Me.mnuPeopleAndNames.Name = "mnuPeopleAndNames"
        Me.mnuPeopleAndNames.Size = New System.Drawing.Size(171, 22)
        Me.mnuPeopleAndNames.Text = "People and names"
        '
        'mnuPlaces
        '
        Me.mnuPlaces.Name = "mnuPlaces"
        Me.mnuPlaces.Size = New System.Drawing.Size(171, 22)
        Me.mnuPlaces.Text = "Places"
        '
        'mnuRandom
        '
        Me.mnuRandom.Name = "mnuRandom"
        Me.mnuRandom.Size = New System.Drawing.Size(171, 22)
        Me.mnuRandom.Text = "Random"
        '
        'mnuSports
        '
        Me.mnuSports.Name = "mnuSports"
        Me.mnuSports.Size = New System.Drawing.Size(171, 22)
        Me.mnuSports.Text = "Sports"
        '
        'mnuTVAndMovies
        '
        Me.mnuTVAndMovies.Name = "mnuTVAndMovies"
        Me.mnuTVAndMovies.Size = New System.Drawing.Size(171, 22)
        Me.mnuTVAndMovies.Text = "TV and movies"
        '
        'tmrLogoTimer
        '
        Me.tmrLogoTimer.Enabled = True
        Me.tmrLogoTimer.Interval = 50
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(178, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(175, 6)
        '
        'GameToolStripMenuItem1
        '
        Me.GameToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlay, Me.mnuPause, Me.mnuSolveIt, Me.ToolStripSeparator2, Me.mnuSaveFile, Me.mnuOpenFile, Me.ToolStripSeparator5, Me.mnuExit})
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
        'mnuPause
        '
        Me.mnuPause.Enabled = False
        Me.mnuPause.Name = "mnuPause"
        Me.mnuPause.Size = New System.Drawing.Size(178, 22)
        Me.mnuPause.Text = "Pau&se"
        '
        'mnuSolveIt
        '
        Me.mnuSolveIt.Enabled = False
        Me.mnuSolveIt.Name = "mnuSolveIt"
        Me.mnuSolveIt.Size = New System.Drawing.Size(178, 22)
        Me.mnuSolveIt.Text = "&Solve it"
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
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameToolStripMenuItem1, Me.GameToolStripMenuItem, Me.HighScoresToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 1029
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'picGuess8
        '
        Me.picGuess8.BackColor = System.Drawing.Color.White
        Me.picGuess8.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess8.Location = New System.Drawing.Point(201, 492)
        Me.picGuess8.Name = "picGuess8"
        Me.picGuess8.Size = New System.Drawing.Size(35, 35)
        Me.picGuess8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess8.TabIndex = 1151
        Me.picGuess8.TabStop = False
        Me.picGuess8.Visible = False
        '
        'picGuess7
        '
        Me.picGuess7.BackColor = System.Drawing.Color.White
        Me.picGuess7.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess7.Location = New System.Drawing.Point(252, 492)
        Me.picGuess7.Name = "picGuess7"
        Me.picGuess7.Size = New System.Drawing.Size(35, 35)
        Me.picGuess7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess7.TabIndex = 1150
        Me.picGuess7.TabStop = False
        Me.picGuess7.Visible = False
        '
        'picGuess3
        '
        Me.picGuess3.BackColor = System.Drawing.Color.White
        Me.picGuess3.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess3.Location = New System.Drawing.Point(456, 492)
        Me.picGuess3.Name = "picGuess3"
        Me.picGuess3.Size = New System.Drawing.Size(35, 35)
        Me.picGuess3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess3.TabIndex = 1149
        Me.picGuess3.TabStop = False
        Me.picGuess3.Visible = False
        '
        'GuessBar
        '
        Me.GuessBar.Location = New System.Drawing.Point(192, 390)
        Me.GuessBar.Maximum = 20
        Me.GuessBar.Name = "GuessBar"
        Me.GuessBar.Size = New System.Drawing.Size(411, 10)
        Me.GuessBar.TabIndex = 1148
        Me.GuessBar.Visible = False
        '
        'picBox2
        '
        Me.picBox2.Image = CType(resources.GetObject("picBox2.Image"), System.Drawing.Image)
        Me.picBox2.Location = New System.Drawing.Point(12, 277)
        Me.picBox2.Name = "picBox2"
        Me.picBox2.Size = New System.Drawing.Size(67, 58)
        Me.picBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox2.TabIndex = 1147
        Me.picBox2.TabStop = False
        '
        'picGuess1
        '
        Me.picGuess1.BackColor = System.Drawing.Color.White
        Me.picGuess1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess1.Location = New System.Drawing.Point(558, 492)
        Me.picGuess1.Name = "picGuess1"
        Me.picGuess1.Size = New System.Drawing.Size(35, 35)
        Me.picGuess1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess1.TabIndex = 1112
        Me.picGuess1.TabStop = False
        Me.picGuess1.Visible = False
        '
        'picGuess2
        '
        Me.picGuess2.BackColor = System.Drawing.Color.White
        Me.picGuess2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess2.Location = New System.Drawing.Point(507, 492)
        Me.picGuess2.Name = "picGuess2"
        Me.picGuess2.Size = New System.Drawing.Size(35, 35)
        Me.picGuess2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess2.TabIndex = 1113
        Me.picGuess2.TabStop = False
        Me.picGuess2.Visible = False
        '
        'picGuess4
        '
        Me.picGuess4.BackColor = System.Drawing.Color.White
        Me.picGuess4.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess4.Location = New System.Drawing.Point(405, 492)
        Me.picGuess4.Name = "picGuess4"
        Me.picGuess4.Size = New System.Drawing.Size(35, 35)
        Me.picGuess4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess4.TabIndex = 1114
        Me.picGuess4.TabStop = False
        Me.picGuess4.Visible = False
        '
        'picGuess5
        '
        Me.picGuess5.BackColor = System.Drawing.Color.White
        Me.picGuess5.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess5.Location = New System.Drawing.Point(354, 492)
        Me.picGuess5.Name = "picGuess5"
        Me.picGuess5.Size = New System.Drawing.Size(35, 35)
        Me.picGuess5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess5.TabIndex = 1115
        Me.picGuess5.TabStop = False
        Me.picGuess5.Visible = False
        '
        'picGuess6
        '
        Me.picGuess6.BackColor = System.Drawing.Color.White
        Me.picGuess6.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGuess6.Location = New System.Drawing.Point(303, 492)
        Me.picGuess6.Name = "picGuess6"
        Me.picGuess6.Size = New System.Drawing.Size(35, 35)
        Me.picGuess6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGuess6.TabIndex = 1116
        Me.picGuess6.TabStop = False
        Me.picGuess6.Visible = False
        '
        'picBox1
        '
        Me.picBox1.Image = CType(resources.GetObject("picBox1.Image"), System.Drawing.Image)
        Me.picBox1.Location = New System.Drawing.Point(222, 317)
        Me.picBox1.Name = "picBox1"
        Me.picBox1.Size = New System.Drawing.Size(38, 61)
        Me.picBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox1.TabIndex = 1146
        Me.picBox1.TabStop = False
        Me.picBox1.Visible = False
        '
        'grpPhrase
        '
        Me.grpPhrase.BackColor = System.Drawing.Color.Transparent
        Me.grpPhrase.Controls.Add(Me.lblMessage)
        Me.grpPhrase.Controls.Add(Me.lbl90)
        Me.grpPhrase.Controls.Add(Me.lbl89)
        Me.grpPhrase.Controls.Add(Me.lbl88)
        Me.grpPhrase.Controls.Add(Me.lbl87)
        Me.grpPhrase.Controls.Add(Me.lbl86)
        Me.grpPhrase.Controls.Add(Me.lbl85)
        Me.grpPhrase.Controls.Add(Me.lbl84)
        Me.grpPhrase.Controls.Add(Me.lbl83)
        Me.grpPhrase.Controls.Add(Me.lbl82)
        Me.grpPhrase.Controls.Add(Me.lbl81)
        Me.grpPhrase.Controls.Add(Me.lbl80)
        Me.grpPhrase.Controls.Add(Me.lbl79)
        Me.grpPhrase.Controls.Add(Me.lbl78)
        Me.grpPhrase.Controls.Add(Me.lbl77)
        Me.grpPhrase.Controls.Add(Me.lbl76)
        Me.grpPhrase.Controls.Add(Me.lbl1)
        Me.grpPhrase.Controls.Add(Me.lbl2)
        Me.grpPhrase.Controls.Add(Me.lbl3)
        Me.grpPhrase.Controls.Add(Me.lbl4)
        Me.grpPhrase.Controls.Add(Me.lbl5)
        Me.grpPhrase.Controls.Add(Me.lbl6)
        Me.grpPhrase.Controls.Add(Me.lbl7)
        Me.grpPhrase.Controls.Add(Me.lbl8)
        Me.grpPhrase.Controls.Add(Me.lbl9)
        Me.grpPhrase.Controls.Add(Me.lbl10)
        Me.grpPhrase.Controls.Add(Me.lbl11)
        Me.grpPhrase.Controls.Add(Me.lbl12)
        Me.grpPhrase.Controls.Add(Me.lbl13)
        Me.grpPhrase.Controls.Add(Me.lbl14)
        Me.grpPhrase.Controls.Add(Me.lbl15)
        Me.grpPhrase.Controls.Add(Me.lbl16)
        Me.grpPhrase.Controls.Add(Me.lbl17)
        Me.grpPhrase.Controls.Add(Me.lbl18)
        Me.grpPhrase.Controls.Add(Me.lbl19)
        Me.grpPhrase.Controls.Add(Me.lbl20)
        Me.grpPhrase.Controls.Add(Me.lbl21)
        Me.grpPhrase.Controls.Add(Me.lbl22)
        Me.grpPhrase.Controls.Add(Me.lbl23)
        Me.grpPhrase.Controls.Add(Me.lbl24)
        Me.grpPhrase.Controls.Add(Me.lbl25)
        Me.grpPhrase.Controls.Add(Me.lbl26)
        Me.grpPhrase.Controls.Add(Me.lbl27)
        Me.grpPhrase.Controls.Add(Me.lbl28)
        Me.grpPhrase.Controls.Add(Me.lbl29)
        Me.grpPhrase.Controls.Add(Me.lbl30)
        Me.grpPhrase.Controls.Add(Me.lbl45)
        Me.grpPhrase.Controls.Add(Me.lbl44)
        Me.grpPhrase.Controls.Add(Me.lbl43)
        Me.grpPhrase.Controls.Add(Me.lbl42)
        Me.grpPhrase.Controls.Add(Me.lbl41)
        Me.grpPhrase.Controls.Add(Me.lbl40)
        Me.grpPhrase.Controls.Add(Me.lbl39)
        Me.grpPhrase.Controls.Add(Me.lbl38)
        Me.grpPhrase.Controls.Add(Me.lbl37)
        Me.grpPhrase.Controls.Add(Me.lbl36)
        Me.grpPhrase.Controls.Add(Me.lbl35)
        Me.grpPhrase.Controls.Add(Me.lbl34)
        Me.grpPhrase.Controls.Add(Me.lbl33)
        Me.grpPhrase.Controls.Add(Me.lbl32)
        Me.grpPhrase.Controls.Add(Me.lbl31)
        Me.grpPhrase.Controls.Add(Me.lbl46)
        Me.grpPhrase.Controls.Add(Me.lbl47)
        Me.grpPhrase.Controls.Add(Me.lbl48)
        Me.grpPhrase.Controls.Add(Me.lbl49)
        Me.grpPhrase.Controls.Add(Me.lbl50)
        Me.grpPhrase.Controls.Add(Me.lbl51)
        Me.grpPhrase.Controls.Add(Me.lbl52)
        Me.grpPhrase.Controls.Add(Me.lbl53)
        Me.grpPhrase.Controls.Add(Me.lbl54)
        Me.grpPhrase.Controls.Add(Me.lbl55)
        Me.grpPhrase.Controls.Add(Me.lbl56)
        Me.grpPhrase.Controls.Add(Me.lbl57)
        Me.grpPhrase.Controls.Add(Me.lbl58)
        Me.grpPhrase.Controls.Add(Me.lbl59)
        Me.grpPhrase.Controls.Add(Me.lbl60)
        Me.grpPhrase.Controls.Add(Me.lbl61)
        Me.grpPhrase.Controls.Add(Me.lbl62)
        Me.grpPhrase.Controls.Add(Me.lbl63)
        Me.grpPhrase.Controls.Add(Me.lbl64)
        Me.grpPhrase.Controls.Add(Me.lbl65)
        Me.grpPhrase.Controls.Add(Me.lbl66)
        Me.grpPhrase.Controls.Add(Me.lbl67)
        Me.grpPhrase.Controls.Add(Me.lbl68)
        Me.grpPhrase.Controls.Add(Me.lbl69)
        Me.grpPhrase.Controls.Add(Me.lbl70)
        Me.grpPhrase.Controls.Add(Me.lbl71)
        Me.grpPhrase.Controls.Add(Me.lbl72)
        Me.grpPhrase.Controls.Add(Me.lbl73)
        Me.grpPhrase.Controls.Add(Me.lbl74)
        Me.grpPhrase.Controls.Add(Me.lbl75)
        Me.grpPhrase.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPhrase.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpPhrase.Location = New System.Drawing.Point(110, 71)
        Me.grpPhrase.Name = "grpPhrase"
        Me.grpPhrase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpPhrase.Size = New System.Drawing.Size(575, 275)
        Me.grpPhrase.TabIndex = 1143
        Me.grpPhrase.TabStop = False
        Me.grpPhrase.Text = "grpPhrase"
        Me.grpPhrase.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.BackColor = System.Drawing.Color.LightGray
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMessage.Location = New System.Drawing.Point(44, 25)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(486, 231)
        Me.lblMessage.TabIndex = 1164
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMessage.Visible = False
        '
        'lbl90
        '
        Me.lbl90.BackColor = System.Drawing.SystemColors.Window
        Me.lbl90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl90.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl90.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl90.ForeColor = System.Drawing.Color.Black
        Me.lbl90.Location = New System.Drawing.Point(499, 225)
        Me.lbl90.Name = "lbl90"
        Me.lbl90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl90.Size = New System.Drawing.Size(25, 25)
        Me.lbl90.TabIndex = 137
        Me.lbl90.Tag = "PlaceHolder"
        Me.lbl90.Text = "Label1"
        Me.lbl90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl90.Visible = False
        '
        'lbl89
        '
        Me.lbl89.BackColor = System.Drawing.SystemColors.Window
        Me.lbl89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl89.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl89.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl89.ForeColor = System.Drawing.Color.Black
        Me.lbl89.Location = New System.Drawing.Point(467, 225)
        Me.lbl89.Name = "lbl89"
        Me.lbl89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl89.Size = New System.Drawing.Size(25, 25)
        Me.lbl89.TabIndex = 136
        Me.lbl89.Tag = "PlaceHolder"
        Me.lbl89.Text = "Label1"
        Me.lbl89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl89.Visible = False
        '
        'lbl88
        '
        Me.lbl88.BackColor = System.Drawing.SystemColors.Window
        Me.lbl88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl88.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl88.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl88.ForeColor = System.Drawing.Color.Black
        Me.lbl88.Location = New System.Drawing.Point(435, 225)
        Me.lbl88.Name = "lbl88"
        Me.lbl88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl88.Size = New System.Drawing.Size(25, 25)
        Me.lbl88.TabIndex = 135
        Me.lbl88.Tag = "PlaceHolder"
        Me.lbl88.Text = "Label1"
        Me.lbl88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl88.Visible = False
        '
        'lbl87
        '
        Me.lbl87.BackColor = System.Drawing.SystemColors.Window
        Me.lbl87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl87.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl87.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl87.ForeColor = System.Drawing.Color.Black
        Me.lbl87.Location = New System.Drawing.Point(403, 225)
        Me.lbl87.Name = "lbl87"
        Me.lbl87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl87.Size = New System.Drawing.Size(25, 25)
        Me.lbl87.TabIndex = 134
        Me.lbl87.Tag = "PlaceHolder"
        Me.lbl87.Text = "Label1"
        Me.lbl87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl87.Visible = False
        '
        'lbl86
        '
        Me.lbl86.BackColor = System.Drawing.SystemColors.Window
        Me.lbl86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl86.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl86.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl86.ForeColor = System.Drawing.Color.Black
        Me.lbl86.Location = New System.Drawing.Point(371, 225)
        Me.lbl86.Name = "lbl86"
        Me.lbl86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl86.Size = New System.Drawing.Size(25, 25)
        Me.lbl86.TabIndex = 133
        Me.lbl86.Tag = "PlaceHolder"
        Me.lbl86.Text = "Label1"
        Me.lbl86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl86.Visible = False
        '
        'lbl85
        '
        Me.lbl85.BackColor = System.Drawing.SystemColors.Window
        Me.lbl85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl85.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl85.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl85.ForeColor = System.Drawing.Color.Black
        Me.lbl85.Location = New System.Drawing.Point(339, 225)
        Me.lbl85.Name = "lbl85"
        Me.lbl85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl85.Size = New System.Drawing.Size(25, 25)
        Me.lbl85.TabIndex = 132
        Me.lbl85.Tag = "PlaceHolder"
        Me.lbl85.Text = "Label1"
        Me.lbl85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl85.Visible = False
        '
        'lbl84
        '
        Me.lbl84.BackColor = System.Drawing.SystemColors.Window
        Me.lbl84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl84.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl84.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl84.ForeColor = System.Drawing.Color.Black
        Me.lbl84.Location = New System.Drawing.Point(307, 225)
        Me.lbl84.Name = "lbl84"
        Me.lbl84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl84.Size = New System.Drawing.Size(25, 25)
        Me.lbl84.TabIndex = 131
        Me.lbl84.Tag = "PlaceHolder"
        Me.lbl84.Text = "Label1"
        Me.lbl84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl84.Visible = False
        '
        'lbl83
        '
        Me.lbl83.BackColor = System.Drawing.SystemColors.Window
        Me.lbl83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl83.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl83.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl83.ForeColor = System.Drawing.Color.Black
        Me.lbl83.Location = New System.Drawing.Point(275, 225)
        Me.lbl83.Name = "lbl83"
        Me.lbl83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl83.Size = New System.Drawing.Size(25, 25)
        Me.lbl83.TabIndex = 130
        Me.lbl83.Tag = "PlaceHolder"
        Me.lbl83.Text = "Label1"
        Me.lbl83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl83.Visible = False
        '
        'lbl82
        '
        Me.lbl82.BackColor = System.Drawing.SystemColors.Window
        Me.lbl82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl82.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl82.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl82.ForeColor = System.Drawing.Color.Black
        Me.lbl82.Location = New System.Drawing.Point(243, 225)
        Me.lbl82.Name = "lbl82"
        Me.lbl82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl82.Size = New System.Drawing.Size(25, 25)
        Me.lbl82.TabIndex = 129
        Me.lbl82.Tag = "PlaceHolder"
        Me.lbl82.Text = "Label1"
        Me.lbl82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl82.Visible = False
        '
        'lbl81
        '
        Me.lbl81.BackColor = System.Drawing.SystemColors.Window
        Me.lbl81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl81.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl81.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl81.ForeColor = System.Drawing.Color.Black
        Me.lbl81.Location = New System.Drawing.Point(211, 225)
        Me.lbl81.Name = "lbl81"
        Me.lbl81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl81.Size = New System.Drawing.Size(25, 25)
        Me.lbl81.TabIndex = 128
        Me.lbl81.Tag = "PlaceHolder"
        Me.lbl81.Text = "Label1"
        Me.lbl81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl81.Visible = False
        '
        'lbl80
        '
        Me.lbl80.BackColor = System.Drawing.SystemColors.Window
        Me.lbl80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl80.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl80.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl80.ForeColor = System.Drawing.Color.Black
        Me.lbl80.Location = New System.Drawing.Point(179, 225)
        Me.lbl80.Name = "lbl80"
        Me.lbl80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl80.Size = New System.Drawing.Size(25, 25)
        Me.lbl80.TabIndex = 127
        Me.lbl80.Tag = "PlaceHolder"
        Me.lbl80.Text = "Label1"
        Me.lbl80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl80.Visible = False
        '
        'lbl79
        '
        Me.lbl79.BackColor = System.Drawing.SystemColors.Window
        Me.lbl79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl79.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl79.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl79.ForeColor = System.Drawing.Color.Black
        Me.lbl79.Location = New System.Drawing.Point(147, 225)
        Me.lbl79.Name = "lbl79"
        Me.lbl79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl79.Size = New System.Drawing.Size(25, 25)
        Me.lbl79.TabIndex = 126
        Me.lbl79.Tag = "PlaceHolder"
        Me.lbl79.Text = "Label1"
        Me.lbl79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl79.Visible = False
        '
        'lbl78
        '
        Me.lbl78.BackColor = System.Drawing.SystemColors.Window
        Me.lbl78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl78.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl78.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl78.ForeColor = System.Drawing.Color.Black
        Me.lbl78.Location = New System.Drawing.Point(115, 225)
        Me.lbl78.Name = "lbl78"
        Me.lbl78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl78.Size = New System.Drawing.Size(25, 25)
        Me.lbl78.TabIndex = 125
        Me.lbl78.Tag = "PlaceHolder"
        Me.lbl78.Text = "Label1"
        Me.lbl78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl78.Visible = False
        '
        'lbl77
        '
        Me.lbl77.BackColor = System.Drawing.SystemColors.Window
        Me.lbl77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl77.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl77.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl77.ForeColor = System.Drawing.Color.Black
        Me.lbl77.Location = New System.Drawing.Point(83, 225)
        Me.lbl77.Name = "lbl77"
        Me.lbl77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl77.Size = New System.Drawing.Size(25, 25)
        Me.lbl77.TabIndex = 124
        Me.lbl77.Tag = "PlaceHolder"
        Me.lbl77.Text = "Label1"
        Me.lbl77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl77.Visible = False
        '
        'lbl76
        '
        Me.lbl76.BackColor = System.Drawing.SystemColors.Window
        Me.lbl76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl76.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl76.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl76.ForeColor = System.Drawing.Color.Black
        Me.lbl76.Location = New System.Drawing.Point(51, 225)
        Me.lbl76.Name = "lbl76"
        Me.lbl76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl76.Size = New System.Drawing.Size(25, 25)
        Me.lbl76.TabIndex = 123
        Me.lbl76.Tag = "PlaceHolder"
        Me.lbl76.Text = "Label1"
        Me.lbl76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl76.Visible = False
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.SystemColors.Window
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Black
        Me.lbl1.Location = New System.Drawing.Point(51, 25)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(25, 25)
        Me.lbl1.TabIndex = 122
        Me.lbl1.Tag = "PlaceHolder"
        Me.lbl1.Text = "Label1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl1.Visible = False
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.SystemColors.Window
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.Black
        Me.lbl2.Location = New System.Drawing.Point(83, 25)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(25, 25)
        Me.lbl2.TabIndex = 121
        Me.lbl2.Tag = "PlaceHolder"
        Me.lbl2.Text = "Label1"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl2.Visible = False
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.SystemColors.Window
        Me.lbl3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.Black
        Me.lbl3.Location = New System.Drawing.Point(115, 25)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl3.Size = New System.Drawing.Size(25, 25)
        Me.lbl3.TabIndex = 120
        Me.lbl3.Tag = "PlaceHolder"
        Me.lbl3.Text = "Label1"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl3.Visible = False
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.SystemColors.Window
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.Black
        Me.lbl4.Location = New System.Drawing.Point(147, 25)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl4.Size = New System.Drawing.Size(25, 25)
        Me.lbl4.TabIndex = 119
        Me.lbl4.Tag = "PlaceHolder"
        Me.lbl4.Text = "Label1"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl4.Visible = False
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.SystemColors.Window
        Me.lbl5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.Black
        Me.lbl5.Location = New System.Drawing.Point(179, 25)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl5.Size = New System.Drawing.Size(25, 25)
        Me.lbl5.TabIndex = 118
        Me.lbl5.Tag = "PlaceHolder"
        Me.lbl5.Text = "Label1"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl5.Visible = False
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.SystemColors.Window
        Me.lbl6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.Black
        Me.lbl6.Location = New System.Drawing.Point(211, 25)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl6.Size = New System.Drawing.Size(25, 25)
        Me.lbl6.TabIndex = 117
        Me.lbl6.Tag = "PlaceHolder"
        Me.lbl6.Text = "Label1"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl6.Visible = False
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.SystemColors.Window
        Me.lbl7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.Black
        Me.lbl7.Location = New System.Drawing.Point(243, 25)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl7.Size = New System.Drawing.Size(25, 25)
        Me.lbl7.TabIndex = 116
        Me.lbl7.Tag = "PlaceHolder"
        Me.lbl7.Text = "Label1"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl7.Visible = False
        '
        'lbl8
        '
        Me.lbl8.BackColor = System.Drawing.SystemColors.Window
        Me.lbl8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.ForeColor = System.Drawing.Color.Black
        Me.lbl8.Location = New System.Drawing.Point(275, 25)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl8.Size = New System.Drawing.Size(25, 25)
        Me.lbl8.TabIndex = 115
        Me.lbl8.Tag = "PlaceHolder"
        Me.lbl8.Text = "Label1"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl8.Visible = False
        '
        'lbl9
        '
        Me.lbl9.BackColor = System.Drawing.SystemColors.Window
        Me.lbl9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.ForeColor = System.Drawing.Color.Black
        Me.lbl9.Location = New System.Drawing.Point(307, 25)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl9.Size = New System.Drawing.Size(25, 25)
        Me.lbl9.TabIndex = 114
        Me.lbl9.Tag = "PlaceHolder"
        Me.lbl9.Text = "Label1"
        Me.lbl9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl9.Visible = False
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.SystemColors.Window
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.ForeColor = System.Drawing.Color.Black
        Me.lbl10.Location = New System.Drawing.Point(339, 25)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl10.Size = New System.Drawing.Size(25, 25)
        Me.lbl10.TabIndex = 113
        Me.lbl10.Tag = "PlaceHolder"
        Me.lbl10.Text = "Label1"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl10.Visible = False
        '
        'lbl11
        '
        Me.lbl11.BackColor = System.Drawing.SystemColors.Window
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.ForeColor = System.Drawing.Color.Black
        Me.lbl11.Location = New System.Drawing.Point(371, 25)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl11.Size = New System.Drawing.Size(25, 25)
        Me.lbl11.TabIndex = 112
        Me.lbl11.Tag = "PlaceHolder"
        Me.lbl11.Text = "Label1"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl11.Visible = False
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.SystemColors.Window
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.ForeColor = System.Drawing.Color.Black
        Me.lbl12.Location = New System.Drawing.Point(403, 25)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl12.Size = New System.Drawing.Size(25, 25)
        Me.lbl12.TabIndex = 111
        Me.lbl12.Tag = "PlaceHolder"
        Me.lbl12.Text = "Label1"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl12.Visible = False
        '
        'lbl13
        '
        Me.lbl13.BackColor = System.Drawing.SystemColors.Window
        Me.lbl13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.ForeColor = System.Drawing.Color.Black
        Me.lbl13.Location = New System.Drawing.Point(435, 25)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl13.Size = New System.Drawing.Size(25, 25)
        Me.lbl13.TabIndex = 110
        Me.lbl13.Tag = "PlaceHolder"
        Me.lbl13.Text = "Label1"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl13.Visible = False
        '
        'lbl14
        '
        Me.lbl14.BackColor = System.Drawing.SystemColors.Window
        Me.lbl14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.ForeColor = System.Drawing.Color.Black
        Me.lbl14.Location = New System.Drawing.Point(467, 25)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl14.Size = New System.Drawing.Size(25, 25)
        Me.lbl14.TabIndex = 109
        Me.lbl14.Tag = "PlaceHolder"
        Me.lbl14.Text = "Label1"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl14.Visible = False
        '
        'lbl15
        '
        Me.lbl15.BackColor = System.Drawing.SystemColors.Window
        Me.lbl15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl15.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.ForeColor = System.Drawing.Color.Black
        Me.lbl15.Location = New System.Drawing.Point(499, 25)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl15.Size = New System.Drawing.Size(25, 25)
        Me.lbl15.TabIndex = 108
        Me.lbl15.Tag = "PlaceHolder"
        Me.lbl15.Text = "Label1"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl15.Visible = False
        '
        'lbl16
        '
        Me.lbl16.BackColor = System.Drawing.SystemColors.Window
        Me.lbl16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.ForeColor = System.Drawing.Color.Black
        Me.lbl16.Location = New System.Drawing.Point(51, 65)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl16.Size = New System.Drawing.Size(25, 25)
        Me.lbl16.TabIndex = 107
        Me.lbl16.Tag = "PlaceHolder"
        Me.lbl16.Text = "Label1"
        Me.lbl16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl16.Visible = False
        '
        'lbl17
        '
        Me.lbl17.BackColor = System.Drawing.SystemColors.Window
        Me.lbl17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl17.ForeColor = System.Drawing.Color.Black
        Me.lbl17.Location = New System.Drawing.Point(83, 65)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl17.Size = New System.Drawing.Size(25, 25)
        Me.lbl17.TabIndex = 106
        Me.lbl17.Tag = "PlaceHolder"
        Me.lbl17.Text = "Label1"
        Me.lbl17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl17.Visible = False
        '
        'lbl18
        '
        Me.lbl18.BackColor = System.Drawing.SystemColors.Window
        Me.lbl18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl18.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.ForeColor = System.Drawing.Color.Black
        Me.lbl18.Location = New System.Drawing.Point(115, 65)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl18.Size = New System.Drawing.Size(25, 25)
        Me.lbl18.TabIndex = 105
        Me.lbl18.Tag = "PlaceHolder"
        Me.lbl18.Text = "Label1"
        Me.lbl18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl18.Visible = False
        '
        'lbl19
        '
        Me.lbl19.BackColor = System.Drawing.SystemColors.Window
        Me.lbl19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl19.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl19.ForeColor = System.Drawing.Color.Black
        Me.lbl19.Location = New System.Drawing.Point(147, 65)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl19.Size = New System.Drawing.Size(25, 25)
        Me.lbl19.TabIndex = 104
        Me.lbl19.Tag = "PlaceHolder"
        Me.lbl19.Text = "Label1"
        Me.lbl19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl19.Visible = False
        '
        'lbl20
        '
        Me.lbl20.BackColor = System.Drawing.SystemColors.Window
        Me.lbl20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl20.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.ForeColor = System.Drawing.Color.Black
        Me.lbl20.Location = New System.Drawing.Point(179, 65)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl20.Size = New System.Drawing.Size(25, 25)
        Me.lbl20.TabIndex = 103
        Me.lbl20.Tag = "PlaceHolder"
        Me.lbl20.Text = "Label1"
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl20.Visible = False
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.SystemColors.Window
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl21.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.ForeColor = System.Drawing.Color.Black
        Me.lbl21.Location = New System.Drawing.Point(211, 65)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl21.Size = New System.Drawing.Size(25, 25)
        Me.lbl21.TabIndex = 102
        Me.lbl21.Tag = "PlaceHolder"
        Me.lbl21.Text = "Label1"
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl21.Visible = False
        '
        'lbl22
        '
        Me.lbl22.BackColor = System.Drawing.SystemColors.Window
        Me.lbl22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.ForeColor = System.Drawing.Color.Black
        Me.lbl22.Location = New System.Drawing.Point(243, 65)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl22.Size = New System.Drawing.Size(25, 25)
        Me.lbl22.TabIndex = 101
        Me.lbl22.Tag = "PlaceHolder"
        Me.lbl22.Text = "Label1"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl22.Visible = False
        '
        'lbl23
        '
        Me.lbl23.BackColor = System.Drawing.SystemColors.Window
        Me.lbl23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl23.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl23.ForeColor = System.Drawing.Color.Black
        Me.lbl23.Location = New System.Drawing.Point(275, 65)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl23.Size = New System.Drawing.Size(25, 25)
        Me.lbl23.TabIndex = 100
        Me.lbl23.Tag = "PlaceHolder"
        Me.lbl23.Text = "Label1"
        Me.lbl23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl23.Visible = False
        '
        'lbl24
        '
        Me.lbl24.BackColor = System.Drawing.SystemColors.Window
        Me.lbl24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl24.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl24.ForeColor = System.Drawing.Color.Black
        Me.lbl24.Location = New System.Drawing.Point(307, 65)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl24.Size = New System.Drawing.Size(25, 25)
        Me.lbl24.TabIndex = 99
        Me.lbl24.Tag = "PlaceHolder"
        Me.lbl24.Text = "Label1"
        Me.lbl24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl24.Visible = False
        '
        'lbl25
        '
        Me.lbl25.BackColor = System.Drawing.SystemColors.Window
        Me.lbl25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl25.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.ForeColor = System.Drawing.Color.Black
        Me.lbl25.Location = New System.Drawing.Point(339, 65)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl25.Size = New System.Drawing.Size(25, 25)
        Me.lbl25.TabIndex = 98
        Me.lbl25.Tag = "PlaceHolder"
        Me.lbl25.Text = "Label1"
        Me.lbl25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl25.Visible = False
        '
        'lbl26
        '
        Me.lbl26.BackColor = System.Drawing.SystemColors.Window
        Me.lbl26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl26.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl26.ForeColor = System.Drawing.Color.Black
        Me.lbl26.Location = New System.Drawing.Point(371, 65)
        Me.lbl26.Name = "lbl26"
        Me.lbl26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl26.Size = New System.Drawing.Size(25, 25)
        Me.lbl26.TabIndex = 97
        Me.lbl26.Tag = "PlaceHolder"
        Me.lbl26.Text = "Label1"
        Me.lbl26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl26.Visible = False
        '
        'lbl27
        '
        Me.lbl27.BackColor = System.Drawing.SystemColors.Window
        Me.lbl27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl27.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl27.ForeColor = System.Drawing.Color.Black
        Me.lbl27.Location = New System.Drawing.Point(403, 65)
        Me.lbl27.Name = "lbl27"
        Me.lbl27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl27.Size = New System.Drawing.Size(25, 25)
        Me.lbl27.TabIndex = 96
        Me.lbl27.Tag = "PlaceHolder"
        Me.lbl27.Text = "Label1"
        Me.lbl27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl27.Visible = False
        '
        'lbl28
        '
        Me.lbl28.BackColor = System.Drawing.SystemColors.Window
        Me.lbl28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl28.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl28.ForeColor = System.Drawing.Color.Black
        Me.lbl28.Location = New System.Drawing.Point(435, 65)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl28.Size = New System.Drawing.Size(25, 25)
        Me.lbl28.TabIndex = 95
        Me.lbl28.Tag = "PlaceHolder"
        Me.lbl28.Text = "Label1"
        Me.lbl28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl28.Visible = False
        '
        'lbl29
        '
        Me.lbl29.BackColor = System.Drawing.SystemColors.Window
        Me.lbl29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl29.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl29.ForeColor = System.Drawing.Color.Black
        Me.lbl29.Location = New System.Drawing.Point(467, 65)
        Me.lbl29.Name = "lbl29"
        Me.lbl29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl29.Size = New System.Drawing.Size(25, 25)
        Me.lbl29.TabIndex = 94
        Me.lbl29.Tag = "PlaceHolder"
        Me.lbl29.Text = "Label1"
        Me.lbl29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl29.Visible = False
        '
        'lbl30
        '
        Me.lbl30.BackColor = System.Drawing.SystemColors.Window
        Me.lbl30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl30.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl30.ForeColor = System.Drawing.Color.Black
        Me.lbl30.Location = New System.Drawing.Point(499, 65)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl30.Size = New System.Drawing.Size(25, 25)
        Me.lbl30.TabIndex = 93
        Me.lbl30.Tag = "PlaceHolder"
        Me.lbl30.Text = "Label1"
        Me.lbl30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl30.Visible = False
        '
        'lbl45
        '
        Me.lbl45.BackColor = System.Drawing.SystemColors.Window
        Me.lbl45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl45.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl45.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl45.ForeColor = System.Drawing.Color.Black
        Me.lbl45.Location = New System.Drawing.Point(499, 105)
        Me.lbl45.Name = "lbl45"
        Me.lbl45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl45.Size = New System.Drawing.Size(25, 25)
        Me.lbl45.TabIndex = 92
        Me.lbl45.Tag = "PlaceHolder"
        Me.lbl45.Text = "Label1"
        Me.lbl45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl45.Visible = False
        '
        'lbl44
        '
        Me.lbl44.BackColor = System.Drawing.SystemColors.Window
        Me.lbl44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl44.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl44.ForeColor = System.Drawing.Color.Black
        Me.lbl44.Location = New System.Drawing.Point(467, 105)
        Me.lbl44.Name = "lbl44"
        Me.lbl44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl44.Size = New System.Drawing.Size(25, 25)
        Me.lbl44.TabIndex = 91
        Me.lbl44.Tag = "PlaceHolder"
        Me.lbl44.Text = "Label1"
        Me.lbl44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl44.Visible = False
        '
        'lbl43
        '
        Me.lbl43.BackColor = System.Drawing.SystemColors.Window
        Me.lbl43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl43.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl43.ForeColor = System.Drawing.Color.Black
        Me.lbl43.Location = New System.Drawing.Point(435, 105)
        Me.lbl43.Name = "lbl43"
        Me.lbl43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl43.Size = New System.Drawing.Size(25, 25)
        Me.lbl43.TabIndex = 90
        Me.lbl43.Tag = "PlaceHolder"
        Me.lbl43.Text = "Label1"
        Me.lbl43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl43.Visible = False
        '
        'lbl42
        '
        Me.lbl42.BackColor = System.Drawing.SystemColors.Window
        Me.lbl42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl42.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl42.ForeColor = System.Drawing.Color.Black
        Me.lbl42.Location = New System.Drawing.Point(403, 105)
        Me.lbl42.Name = "lbl42"
        Me.lbl42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl42.Size = New System.Drawing.Size(25, 25)
        Me.lbl42.TabIndex = 89
        Me.lbl42.Tag = "PlaceHolder"
        Me.lbl42.Text = "Label1"
        Me.lbl42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl42.Visible = False
        '
        'lbl41
        '
        Me.lbl41.BackColor = System.Drawing.SystemColors.Window
        Me.lbl41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl41.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl41.ForeColor = System.Drawing.Color.Black
        Me.lbl41.Location = New System.Drawing.Point(371, 105)
        Me.lbl41.Name = "lbl41"
        Me.lbl41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl41.Size = New System.Drawing.Size(25, 25)
        Me.lbl41.TabIndex = 88
        Me.lbl41.Tag = "PlaceHolder"
        Me.lbl41.Text = "Label1"
        Me.lbl41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl41.Visible = False
        '
        'lbl40
        '
        Me.lbl40.BackColor = System.Drawing.SystemColors.Window
        Me.lbl40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl40.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl40.ForeColor = System.Drawing.Color.Black
        Me.lbl40.Location = New System.Drawing.Point(339, 105)
        Me.lbl40.Name = "lbl40"
        Me.lbl40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl40.Size = New System.Drawing.Size(25, 25)
        Me.lbl40.TabIndex = 87
        Me.lbl40.Tag = "PlaceHolder"
        Me.lbl40.Text = "Label1"
        Me.lbl40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl40.Visible = False
        '
        'lbl39
        '
        Me.lbl39.BackColor = System.Drawing.SystemColors.Window
        Me.lbl39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl39.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl39.ForeColor = System.Drawing.Color.Black
        Me.lbl39.Location = New System.Drawing.Point(307, 105)
        Me.lbl39.Name = "lbl39"
        Me.lbl39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl39.Size = New System.Drawing.Size(25, 25)
        Me.lbl39.TabIndex = 86
        Me.lbl39.Tag = "PlaceHolder"
        Me.lbl39.Text = "Label1"
        Me.lbl39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl39.Visible = False
        '
        'lbl38
        '
        Me.lbl38.BackColor = System.Drawing.SystemColors.Window
        Me.lbl38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl38.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl38.ForeColor = System.Drawing.Color.Black
        Me.lbl38.Location = New System.Drawing.Point(275, 105)
        Me.lbl38.Name = "lbl38"
        Me.lbl38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl38.Size = New System.Drawing.Size(25, 25)
        Me.lbl38.TabIndex = 85
        Me.lbl38.Tag = "PlaceHolder"
        Me.lbl38.Text = "Label1"
        Me.lbl38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl38.Visible = False
        '
        'lbl37
        '
        Me.lbl37.BackColor = System.Drawing.SystemColors.Window
        Me.lbl37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl37.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl37.ForeColor = System.Drawing.Color.Black
        Me.lbl37.Location = New System.Drawing.Point(243, 105)
        Me.lbl37.Name = "lbl37"
        Me.lbl37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl37.Size = New System.Drawing.Size(25, 25)
        Me.lbl37.TabIndex = 84
        Me.lbl37.Tag = "PlaceHolder"
        Me.lbl37.Text = "Label1"
        Me.lbl37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl37.Visible = False
        '
        'lbl36
        '
        Me.lbl36.BackColor = System.Drawing.SystemColors.Window
        Me.lbl36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl36.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl36.ForeColor = System.Drawing.Color.Black
        Me.lbl36.Location = New System.Drawing.Point(211, 105)
        Me.lbl36.Name = "lbl36"
        Me.lbl36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl36.Size = New System.Drawing.Size(25, 25)
        Me.lbl36.TabIndex = 83
        Me.lbl36.Tag = "PlaceHolder"
        Me.lbl36.Text = "Label1"
        Me.lbl36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl36.Visible = False
        '
        'lbl35
        '
        Me.lbl35.BackColor = System.Drawing.SystemColors.Window
        Me.lbl35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl35.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl35.ForeColor = System.Drawing.Color.Black
        Me.lbl35.Location = New System.Drawing.Point(179, 105)
        Me.lbl35.Name = "lbl35"
        Me.lbl35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl35.Size = New System.Drawing.Size(25, 25)
        Me.lbl35.TabIndex = 82
        Me.lbl35.Tag = "PlaceHolder"
        Me.lbl35.Text = "Label1"
        Me.lbl35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl35.Visible = False
        '
        'lbl34
        '
        Me.lbl34.BackColor = System.Drawing.SystemColors.Window
        Me.lbl34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl34.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl34.ForeColor = System.Drawing.Color.Black
        Me.lbl34.Location = New System.Drawing.Point(147, 105)
        Me.lbl34.Name = "lbl34"
        Me.lbl34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl34.Size = New System.Drawing.Size(25, 25)
        Me.lbl34.TabIndex = 81
        Me.lbl34.Tag = "PlaceHolder"
        Me.lbl34.Text = "Label1"
        Me.lbl34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl34.Visible = False
        '
        'lbl33
        '
        Me.lbl33.BackColor = System.Drawing.SystemColors.Window
        Me.lbl33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl33.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl33.ForeColor = System.Drawing.Color.Black
        Me.lbl33.Location = New System.Drawing.Point(115, 105)
        Me.lbl33.Name = "lbl33"
        Me.lbl33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl33.Size = New System.Drawing.Size(25, 25)
        Me.lbl33.TabIndex = 80
        Me.lbl33.Tag = "PlaceHolder"
        Me.lbl33.Text = "Label1"
        Me.lbl33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl33.Visible = False
        '
        'lbl32
        '
        Me.lbl32.BackColor = System.Drawing.SystemColors.Window
        Me.lbl32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl32.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl32.ForeColor = System.Drawing.Color.Black
        Me.lbl32.Location = New System.Drawing.Point(83, 105)
        Me.lbl32.Name = "lbl32"
        Me.lbl32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl32.Size = New System.Drawing.Size(25, 25)
        Me.lbl32.TabIndex = 79
        Me.lbl32.Tag = "PlaceHolder"
        Me.lbl32.Text = "Label1"
        Me.lbl32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl32.Visible = False
        '
        'lbl31
        '
        Me.lbl31.BackColor = System.Drawing.SystemColors.Window
        Me.lbl31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl31.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl31.ForeColor = System.Drawing.Color.Black
        Me.lbl31.Location = New System.Drawing.Point(51, 105)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl31.Size = New System.Drawing.Size(25, 25)
        Me.lbl31.TabIndex = 78
        Me.lbl31.Tag = "PlaceHolder"
        Me.lbl31.Text = "Label1"
        Me.lbl31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl31.Visible = False
        '
        'lbl46
        '
        Me.lbl46.BackColor = System.Drawing.SystemColors.Window
        Me.lbl46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl46.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl46.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl46.ForeColor = System.Drawing.Color.Black
        Me.lbl46.Location = New System.Drawing.Point(51, 145)
        Me.lbl46.Name = "lbl46"
        Me.lbl46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl46.Size = New System.Drawing.Size(25, 25)
        Me.lbl46.TabIndex = 77
        Me.lbl46.Tag = "PlaceHolder"
        Me.lbl46.Text = "Label1"
        Me.lbl46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl46.Visible = False
        '
        'lbl47
        '
        Me.lbl47.BackColor = System.Drawing.SystemColors.Window
        Me.lbl47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl47.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl47.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl47.ForeColor = System.Drawing.Color.Black
        Me.lbl47.Location = New System.Drawing.Point(83, 145)
        Me.lbl47.Name = "lbl47"
        Me.lbl47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl47.Size = New System.Drawing.Size(25, 25)
        Me.lbl47.TabIndex = 76
        Me.lbl47.Tag = "PlaceHolder"
        Me.lbl47.Text = "Label1"
        Me.lbl47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl47.Visible = False
        '
        'lbl48
        '
        Me.lbl48.BackColor = System.Drawing.SystemColors.Window
        Me.lbl48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl48.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl48.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl48.ForeColor = System.Drawing.Color.Black
        Me.lbl48.Location = New System.Drawing.Point(115, 145)
        Me.lbl48.Name = "lbl48"
        Me.lbl48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl48.Size = New System.Drawing.Size(25, 25)
        Me.lbl48.TabIndex = 75
        Me.lbl48.Tag = "PlaceHolder"
        Me.lbl48.Text = "Label1"
        Me.lbl48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl48.Visible = False
        '
        'lbl49
        '
        Me.lbl49.BackColor = System.Drawing.SystemColors.Window
        Me.lbl49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl49.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl49.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl49.ForeColor = System.Drawing.Color.Black
        Me.lbl49.Location = New System.Drawing.Point(147, 145)
        Me.lbl49.Name = "lbl49"
        Me.lbl49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl49.Size = New System.Drawing.Size(25, 25)
        Me.lbl49.TabIndex = 74
        Me.lbl49.Tag = "PlaceHolder"
        Me.lbl49.Text = "Label1"
        Me.lbl49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl49.Visible = False
        '
        'lbl50
        '
        Me.lbl50.BackColor = System.Drawing.SystemColors.Window
        Me.lbl50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl50.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl50.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl50.ForeColor = System.Drawing.Color.Black
        Me.lbl50.Location = New System.Drawing.Point(179, 145)
        Me.lbl50.Name = "lbl50"
        Me.lbl50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl50.Size = New System.Drawing.Size(25, 25)
        Me.lbl50.TabIndex = 73
        Me.lbl50.Tag = "PlaceHolder"
        Me.lbl50.Text = "Label1"
        Me.lbl50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl50.Visible = False
        '
        'lbl51
        '
        Me.lbl51.BackColor = System.Drawing.SystemColors.Window
        Me.lbl51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl51.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl51.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl51.ForeColor = System.Drawing.Color.Black
        Me.lbl51.Location = New System.Drawing.Point(211, 145)
        Me.lbl51.Name = "lbl51"
        Me.lbl51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl51.Size = New System.Drawing.Size(25, 25)
        Me.lbl51.TabIndex = 72
        Me.lbl51.Tag = "PlaceHolder"
        Me.lbl51.Text = "Label1"
        Me.lbl51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl51.Visible = False
        '
        'lbl52
        '
        Me.lbl52.BackColor = System.Drawing.SystemColors.Window
        Me.lbl52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl52.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl52.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl52.ForeColor = System.Drawing.Color.Black
        Me.lbl52.Location = New System.Drawing.Point(243, 145)
        Me.lbl52.Name = "lbl52"
        Me.lbl52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl52.Size = New System.Drawing.Size(25, 25)
        Me.lbl52.TabIndex = 71
        Me.lbl52.Tag = "PlaceHolder"
        Me.lbl52.Text = "Label1"
        Me.lbl52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl52.Visible = False
        '
        'lbl53
        '
        Me.lbl53.BackColor = System.Drawing.SystemColors.Window
        Me.lbl53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl53.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl53.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl53.ForeColor = System.Drawing.Color.Black
        Me.lbl53.Location = New System.Drawing.Point(275, 145)
        Me.lbl53.Name = "lbl53"
        Me.lbl53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl53.Size = New System.Drawing.Size(25, 25)
        Me.lbl53.TabIndex = 70
        Me.lbl53.Tag = "PlaceHolder"
        Me.lbl53.Text = "Label1"
        Me.lbl53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl53.Visible = False
        '
        'lbl54
        '
        Me.lbl54.BackColor = System.Drawing.SystemColors.Window
        Me.lbl54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl54.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl54.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl54.ForeColor = System.Drawing.Color.Black
        Me.lbl54.Location = New System.Drawing.Point(307, 145)
        Me.lbl54.Name = "lbl54"
        Me.lbl54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl54.Size = New System.Drawing.Size(25, 25)
        Me.lbl54.TabIndex = 69
        Me.lbl54.Tag = "PlaceHolder"
        Me.lbl54.Text = "Label1"
        Me.lbl54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl54.Visible = False
        '
        'lbl55
        '
        Me.lbl55.BackColor = System.Drawing.SystemColors.Window
        Me.lbl55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl55.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl55.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl55.ForeColor = System.Drawing.Color.Black
        Me.lbl55.Location = New System.Drawing.Point(339, 145)
        Me.lbl55.Name = "lbl55"
        Me.lbl55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl55.Size = New System.Drawing.Size(25, 25)
        Me.lbl55.TabIndex = 68
        Me.lbl55.Tag = "PlaceHolder"
        Me.lbl55.Text = "Label1"
        Me.lbl55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl55.Visible = False
        '
        'lbl56
        '
        Me.lbl56.BackColor = System.Drawing.SystemColors.Window
        Me.lbl56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl56.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl56.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl56.ForeColor = System.Drawing.Color.Black
        Me.lbl56.Location = New System.Drawing.Point(371, 145)
        Me.lbl56.Name = "lbl56"
        Me.lbl56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl56.Size = New System.Drawing.Size(25, 25)
        Me.lbl56.TabIndex = 67
        Me.lbl56.Tag = "PlaceHolder"
        Me.lbl56.Text = "Label1"
        Me.lbl56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl56.Visible = False
        '
        'lbl57
        '
        Me.lbl57.BackColor = System.Drawing.SystemColors.Window
        Me.lbl57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl57.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl57.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl57.ForeColor = System.Drawing.Color.Black
        Me.lbl57.Location = New System.Drawing.Point(403, 145)
        Me.lbl57.Name = "lbl57"
        Me.lbl57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl57.Size = New System.Drawing.Size(25, 25)
        Me.lbl57.TabIndex = 66
        Me.lbl57.Tag = "PlaceHolder"
        Me.lbl57.Text = "Label1"
        Me.lbl57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl57.Visible = False
        '
        'lbl58
        '
        Me.lbl58.BackColor = System.Drawing.SystemColors.Window
        Me.lbl58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl58.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl58.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl58.ForeColor = System.Drawing.Color.Black
        Me.lbl58.Location = New System.Drawing.Point(435, 145)
        Me.lbl58.Name = "lbl58"
        Me.lbl58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl58.Size = New System.Drawing.Size(25, 25)
        Me.lbl58.TabIndex = 65
        Me.lbl58.Tag = "PlaceHolder"
        Me.lbl58.Text = "Label1"
        Me.lbl58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl58.Visible = False
        '
        'lbl59
        '
        Me.lbl59.BackColor = System.Drawing.SystemColors.Window
        Me.lbl59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl59.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl59.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl59.ForeColor = System.Drawing.Color.Black
        Me.lbl59.Location = New System.Drawing.Point(467, 145)
        Me.lbl59.Name = "lbl59"
        Me.lbl59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl59.Size = New System.Drawing.Size(25, 25)
        Me.lbl59.TabIndex = 64
        Me.lbl59.Tag = "PlaceHolder"
        Me.lbl59.Text = "Label1"
        Me.lbl59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl59.Visible = False
        '
        'lbl60
        '
        Me.lbl60.BackColor = System.Drawing.SystemColors.Window
        Me.lbl60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl60.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl60.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl60.ForeColor = System.Drawing.Color.Black
        Me.lbl60.Location = New System.Drawing.Point(499, 145)
        Me.lbl60.Name = "lbl60"
        Me.lbl60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl60.Size = New System.Drawing.Size(25, 25)
        Me.lbl60.TabIndex = 63
        Me.lbl60.Tag = "PlaceHolder"
        Me.lbl60.Text = "Label1"
        Me.lbl60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl60.Visible = False
        '
        'lbl61
        '
        Me.lbl61.BackColor = System.Drawing.SystemColors.Window
        Me.lbl61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl61.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl61.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl61.ForeColor = System.Drawing.Color.Black
        Me.lbl61.Location = New System.Drawing.Point(51, 185)
        Me.lbl61.Name = "lbl61"
        Me.lbl61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl61.Size = New System.Drawing.Size(25, 25)
        Me.lbl61.TabIndex = 62
        Me.lbl61.Tag = "PlaceHolder"
        Me.lbl61.Text = "Label1"
        Me.lbl61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl61.Visible = False
        '
        'lbl62
        '
        Me.lbl62.BackColor = System.Drawing.SystemColors.Window
        Me.lbl62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl62.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl62.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl62.ForeColor = System.Drawing.Color.Black
        Me.lbl62.Location = New System.Drawing.Point(83, 185)
        Me.lbl62.Name = "lbl62"
        Me.lbl62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl62.Size = New System.Drawing.Size(25, 25)
        Me.lbl62.TabIndex = 61
        Me.lbl62.Tag = "PlaceHolder"
        Me.lbl62.Text = "Label1"
        Me.lbl62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl62.Visible = False
        '
        'lbl63
        '
        Me.lbl63.BackColor = System.Drawing.SystemColors.Window
        Me.lbl63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl63.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl63.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl63.ForeColor = System.Drawing.Color.Black
        Me.lbl63.Location = New System.Drawing.Point(115, 185)
        Me.lbl63.Name = "lbl63"
        Me.lbl63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl63.Size = New System.Drawing.Size(25, 25)
        Me.lbl63.TabIndex = 60
        Me.lbl63.Tag = "PlaceHolder"
        Me.lbl63.Text = "Label1"
        Me.lbl63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl63.Visible = False
        '
        'lbl64
        '
        Me.lbl64.BackColor = System.Drawing.SystemColors.Window
        Me.lbl64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl64.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl64.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl64.ForeColor = System.Drawing.Color.Black
        Me.lbl64.Location = New System.Drawing.Point(147, 185)
        Me.lbl64.Name = "lbl64"
        Me.lbl64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl64.Size = New System.Drawing.Size(25, 25)
        Me.lbl64.TabIndex = 59
        Me.lbl64.Tag = "PlaceHolder"
        Me.lbl64.Text = "Label1"
        Me.lbl64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl64.Visible = False
        '
        'lbl65
        '
        Me.lbl65.BackColor = System.Drawing.SystemColors.Window
        Me.lbl65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl65.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl65.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl65.ForeColor = System.Drawing.Color.Black
        Me.lbl65.Location = New System.Drawing.Point(179, 185)
        Me.lbl65.Name = "lbl65"
        Me.lbl65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl65.Size = New System.Drawing.Size(25, 25)
        Me.lbl65.TabIndex = 58
        Me.lbl65.Tag = "PlaceHolder"
        Me.lbl65.Text = "Label1"
        Me.lbl65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl65.Visible = False
        '
        'lbl66
        '
        Me.lbl66.BackColor = System.Drawing.SystemColors.Window
        Me.lbl66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl66.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl66.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl66.ForeColor = System.Drawing.Color.Black
        Me.lbl66.Location = New System.Drawing.Point(211, 185)
        Me.lbl66.Name = "lbl66"
        Me.lbl66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl66.Size = New System.Drawing.Size(25, 25)
        Me.lbl66.TabIndex = 57
        Me.lbl66.Tag = "PlaceHolder"
        Me.lbl66.Text = "Label1"
        Me.lbl66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl66.Visible = False
        '
        'lbl67
        '
        Me.lbl67.BackColor = System.Drawing.SystemColors.Window
        Me.lbl67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl67.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl67.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl67.ForeColor = System.Drawing.Color.Black
        Me.lbl67.Location = New System.Drawing.Point(243, 185)
        Me.lbl67.Name = "lbl67"
        Me.lbl67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl67.Size = New System.Drawing.Size(25, 25)
        Me.lbl67.TabIndex = 56
        Me.lbl67.Tag = "PlaceHolder"
        Me.lbl67.Text = "Label1"
        Me.lbl67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl67.Visible = False
        '
        'lbl68
        '
        Me.lbl68.BackColor = System.Drawing.SystemColors.Window
        Me.lbl68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl68.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl68.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl68.ForeColor = System.Drawing.Color.Black
        Me.lbl68.Location = New System.Drawing.Point(275, 185)
        Me.lbl68.Name = "lbl68"
        Me.lbl68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl68.Size = New System.Drawing.Size(25, 25)
        Me.lbl68.TabIndex = 55
        Me.lbl68.Tag = "PlaceHolder"
        Me.lbl68.Text = "Label1"
        Me.lbl68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl68.Visible = False
        '
        'lbl69
        '
        Me.lbl69.BackColor = System.Drawing.SystemColors.Window
        Me.lbl69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl69.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl69.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl69.ForeColor = System.Drawing.Color.Black
        Me.lbl69.Location = New System.Drawing.Point(307, 185)
        Me.lbl69.Name = "lbl69"
        Me.lbl69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl69.Size = New System.Drawing.Size(25, 25)
        Me.lbl69.TabIndex = 54
        Me.lbl69.Tag = "PlaceHolder"
        Me.lbl69.Text = "Label1"
        Me.lbl69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl69.Visible = False
        '
        'lbl70
        '
        Me.lbl70.BackColor = System.Drawing.SystemColors.Window
        Me.lbl70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl70.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl70.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl70.ForeColor = System.Drawing.Color.Black
        Me.lbl70.Location = New System.Drawing.Point(339, 185)
        Me.lbl70.Name = "lbl70"
        Me.lbl70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl70.Size = New System.Drawing.Size(25, 25)
        Me.lbl70.TabIndex = 53
        Me.lbl70.Tag = "PlaceHolder"
        Me.lbl70.Text = "Label1"
        Me.lbl70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl70.Visible = False
        '
        'lbl71
        '
        Me.lbl71.BackColor = System.Drawing.SystemColors.Window
        Me.lbl71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl71.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl71.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl71.ForeColor = System.Drawing.Color.Black
        Me.lbl71.Location = New System.Drawing.Point(371, 185)
        Me.lbl71.Name = "lbl71"
        Me.lbl71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl71.Size = New System.Drawing.Size(25, 25)
        Me.lbl71.TabIndex = 52
        Me.lbl71.Tag = "PlaceHolder"
        Me.lbl71.Text = "Label1"
        Me.lbl71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl71.Visible = False
        '
        'lbl72
        '
        Me.lbl72.BackColor = System.Drawing.SystemColors.Window
        Me.lbl72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl72.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl72.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl72.ForeColor = System.Drawing.Color.Black
        Me.lbl72.Location = New System.Drawing.Point(403, 185)
        Me.lbl72.Name = "lbl72"
        Me.lbl72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl72.Size = New System.Drawing.Size(25, 25)
        Me.lbl72.TabIndex = 51
        Me.lbl72.Tag = "PlaceHolder"
        Me.lbl72.Text = "Label1"
        Me.lbl72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl72.Visible = False
        '
        'lbl73
        '
        Me.lbl73.BackColor = System.Drawing.SystemColors.Window
        Me.lbl73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl73.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl73.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl73.ForeColor = System.Drawing.Color.Black
        Me.lbl73.Location = New System.Drawing.Point(435, 185)
        Me.lbl73.Name = "lbl73"
        Me.lbl73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl73.Size = New System.Drawing.Size(25, 25)
        Me.lbl73.TabIndex = 50
        Me.lbl73.Tag = "PlaceHolder"
        Me.lbl73.Text = "Label1"
        Me.lbl73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl73.Visible = False
        '
        'lbl74
        '
        Me.lbl74.BackColor = System.Drawing.SystemColors.Window
        Me.lbl74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl74.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl74.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl74.ForeColor = System.Drawing.Color.Black
        Me.lbl74.Location = New System.Drawing.Point(467, 185)
        Me.lbl74.Name = "lbl74"
        Me.lbl74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl74.Size = New System.Drawing.Size(25, 25)
        Me.lbl74.TabIndex = 49
        Me.lbl74.Tag = "PlaceHolder"
        Me.lbl74.Text = "Label1"
        Me.lbl74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl74.Visible = False
        '
        'lbl75
        '
        Me.lbl75.BackColor = System.Drawing.SystemColors.Window
        Me.lbl75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl75.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl75.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl75.ForeColor = System.Drawing.Color.Black
        Me.lbl75.Location = New System.Drawing.Point(499, 185)
        Me.lbl75.Name = "lbl75"
        Me.lbl75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl75.Size = New System.Drawing.Size(25, 25)
        Me.lbl75.TabIndex = 48
        Me.lbl75.Tag = "PlaceHolder"
        Me.lbl75.Text = "Label1"
        Me.lbl75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl75.Visible = False
        '
        'btnZ
        '
        Me.btnZ.BackColor = System.Drawing.SystemColors.Control
        Me.btnZ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnZ.Location = New System.Drawing.Point(574, 448)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnZ.Size = New System.Drawing.Size(30, 30)
        Me.btnZ.TabIndex = 1142
        Me.btnZ.Text = "Z"
        Me.btnZ.UseVisualStyleBackColor = False
        Me.btnZ.Visible = False
        '
        'btnY
        '
        Me.btnY.BackColor = System.Drawing.SystemColors.Control
        Me.btnY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnY.Location = New System.Drawing.Point(542, 448)
        Me.btnY.Name = "btnY"
        Me.btnY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnY.Size = New System.Drawing.Size(30, 30)
        Me.btnY.TabIndex = 1141
        Me.btnY.Text = "Y"
        Me.btnY.UseVisualStyleBackColor = False
        Me.btnY.Visible = False
        '
        'btnX
        '
        Me.btnX.BackColor = System.Drawing.SystemColors.Control
        Me.btnX.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnX.Location = New System.Drawing.Point(510, 448)
        Me.btnX.Name = "btnX"
        Me.btnX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnX.Size = New System.Drawing.Size(30, 30)
        Me.btnX.TabIndex = 1140
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = False
        Me.btnX.Visible = False
        '
        'btnW
        '
        Me.btnW.BackColor = System.Drawing.SystemColors.Control
        Me.btnW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnW.Location = New System.Drawing.Point(478, 448)
        Me.btnW.Name = "btnW"
        Me.btnW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnW.Size = New System.Drawing.Size(30, 30)
        Me.btnW.TabIndex = 1139
        Me.btnW.Text = "W"
        Me.btnW.UseVisualStyleBackColor = False
        Me.btnW.Visible = False
        '
        'btnV
        '
        Me.btnV.BackColor = System.Drawing.SystemColors.Control
        Me.btnV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnV.Location = New System.Drawing.Point(446, 448)
        Me.btnV.Name = "btnV"
        Me.btnV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnV.Size = New System.Drawing.Size(30, 30)
        Me.btnV.TabIndex = 1138
        Me.btnV.Text = "V"
        Me.btnV.UseVisualStyleBackColor = False
        Me.btnV.Visible = False
        '
        'btnU
        '
        Me.btnU.BackColor = System.Drawing.SystemColors.Control
        Me.btnU.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnU.Location = New System.Drawing.Point(414, 448)
        Me.btnU.Name = "btnU"
        Me.btnU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnU.Size = New System.Drawing.Size(30, 30)
        Me.btnU.TabIndex = 1137
        Me.btnU.Text = "U"
        Me.btnU.UseVisualStyleBackColor = False
        Me.btnU.Visible = False
        '
        'btnT
        '
        Me.btnT.BackColor = System.Drawing.SystemColors.Control
        Me.btnT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnT.Location = New System.Drawing.Point(382, 448)
        Me.btnT.Name = "btnT"
        Me.btnT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnT.Size = New System.Drawing.Size(30, 30)
        Me.btnT.TabIndex = 1136
        Me.btnT.Text = "T"
        Me.btnT.UseVisualStyleBackColor = False
        Me.btnT.Visible = False
        '
        'btnS
        '
        Me.btnS.BackColor = System.Drawing.SystemColors.Control
        Me.btnS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnS.Location = New System.Drawing.Point(350, 448)
        Me.btnS.Name = "btnS"
        Me.btnS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnS.Size = New System.Drawing.Size(30, 30)
        Me.btnS.TabIndex = 1135
        Me.btnS.Text = "S"
        Me.btnS.UseVisualStyleBackColor = False
        Me.btnS.Visible = False
        '
        'btnR
        '
        Me.btnR.BackColor = System.Drawing.SystemColors.Control
        Me.btnR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnR.Location = New System.Drawing.Point(318, 448)
        Me.btnR.Name = "btnR"
        Me.btnR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnR.Size = New System.Drawing.Size(30, 30)
        Me.btnR.TabIndex = 1134
        Me.btnR.Text = "R"
        Me.btnR.UseVisualStyleBackColor = False
        Me.btnR.Visible = False
        '
        'btnQ
        '
        Me.btnQ.BackColor = System.Drawing.SystemColors.Control
        Me.btnQ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnQ.Location = New System.Drawing.Point(286, 448)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnQ.Size = New System.Drawing.Size(30, 30)
        Me.btnQ.TabIndex = 1133
        Me.btnQ.Text = "Q"
        Me.btnQ.UseVisualStyleBackColor = False
        Me.btnQ.Visible = False
        '
        'btnP
        '
        Me.btnP.BackColor = System.Drawing.SystemColors.Control
        Me.btnP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnP.Location = New System.Drawing.Point(254, 448)
        Me.btnP.Name = "btnP"
        Me.btnP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnP.Size = New System.Drawing.Size(30, 30)
        Me.btnP.TabIndex = 1132
        Me.btnP.Text = "P"
        Me.btnP.UseVisualStyleBackColor = False
        Me.btnP.Visible = False
        '
        'btnO
        '
        Me.btnO.BackColor = System.Drawing.SystemColors.Control
        Me.btnO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnO.Location = New System.Drawing.Point(222, 448)
        Me.btnO.Name = "btnO"
        Me.btnO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnO.Size = New System.Drawing.Size(30, 30)
        Me.btnO.TabIndex = 1131
        Me.btnO.Text = "O"
        Me.btnO.UseVisualStyleBackColor = False
        Me.btnO.Visible = False
        '
        'btnN
        '
        Me.btnN.BackColor = System.Drawing.SystemColors.Control
        Me.btnN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnN.Location = New System.Drawing.Point(190, 448)
        Me.btnN.Name = "btnN"
        Me.btnN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnN.Size = New System.Drawing.Size(30, 30)
        Me.btnN.TabIndex = 1130
        Me.btnN.Text = "N"
        Me.btnN.UseVisualStyleBackColor = False
        Me.btnN.Visible = False
        '
        'btnM
        '
        Me.btnM.BackColor = System.Drawing.SystemColors.Control
        Me.btnM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnM.Location = New System.Drawing.Point(574, 416)
        Me.btnM.Name = "btnM"
        Me.btnM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnM.Size = New System.Drawing.Size(30, 30)
        Me.btnM.TabIndex = 1129
        Me.btnM.Text = "M"
        Me.btnM.UseVisualStyleBackColor = False
        Me.btnM.Visible = False
        '
        'btnL
        '
        Me.btnL.BackColor = System.Drawing.SystemColors.Control
        Me.btnL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnL.Location = New System.Drawing.Point(542, 416)
        Me.btnL.Name = "btnL"
        Me.btnL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnL.Size = New System.Drawing.Size(30, 30)
        Me.btnL.TabIndex = 1128
        Me.btnL.Text = "L"
        Me.btnL.UseVisualStyleBackColor = False
        Me.btnL.Visible = False
        '
        'btnK
        '
        Me.btnK.BackColor = System.Drawing.SystemColors.Control
        Me.btnK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnK.Location = New System.Drawing.Point(510, 416)
        Me.btnK.Name = "btnK"
        Me.btnK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnK.Size = New System.Drawing.Size(30, 30)
        Me.btnK.TabIndex = 1127
        Me.btnK.Text = "K"
        Me.btnK.UseVisualStyleBackColor = False
        Me.btnK.Visible = False
        '
        'btnJ
        '
        Me.btnJ.BackColor = System.Drawing.SystemColors.Control
        Me.btnJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnJ.Location = New System.Drawing.Point(478, 416)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnJ.Size = New System.Drawing.Size(30, 30)
        Me.btnJ.TabIndex = 1126
        Me.btnJ.Text = "J"
        Me.btnJ.UseVisualStyleBackColor = False
        Me.btnJ.Visible = False
        '
        'btnI
        '
        Me.btnI.BackColor = System.Drawing.SystemColors.Control
        Me.btnI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnI.Location = New System.Drawing.Point(446, 416)
        Me.btnI.Name = "btnI"
        Me.btnI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnI.Size = New System.Drawing.Size(30, 30)
        Me.btnI.TabIndex = 1125
        Me.btnI.Text = "I"
        Me.btnI.UseVisualStyleBackColor = False
        Me.btnI.Visible = False
        '
        'btnH
        '
        Me.btnH.BackColor = System.Drawing.SystemColors.Control
        Me.btnH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnH.Location = New System.Drawing.Point(414, 416)
        Me.btnH.Name = "btnH"
        Me.btnH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnH.Size = New System.Drawing.Size(30, 30)
        Me.btnH.TabIndex = 1124
        Me.btnH.Text = "H"
        Me.btnH.UseVisualStyleBackColor = False
        Me.btnH.Visible = False
        '
        'btnG
        '
        Me.btnG.BackColor = System.Drawing.SystemColors.Control
        Me.btnG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnG.Location = New System.Drawing.Point(382, 416)
        Me.btnG.Name = "btnG"
        Me.btnG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnG.Size = New System.Drawing.Size(30, 30)
        Me.btnG.TabIndex = 1123
        Me.btnG.Text = "G"
        Me.btnG.UseVisualStyleBackColor = False
        Me.btnG.Visible = False
        '
        'btnF
        '
        Me.btnF.BackColor = System.Drawing.SystemColors.Control
        Me.btnF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnF.Location = New System.Drawing.Point(350, 416)
        Me.btnF.Name = "btnF"
        Me.btnF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnF.Size = New System.Drawing.Size(30, 30)
        Me.btnF.TabIndex = 1122
        Me.btnF.Text = "F"
        Me.btnF.UseVisualStyleBackColor = False
        Me.btnF.Visible = False
        '
        'btnE
        '
        Me.btnE.BackColor = System.Drawing.SystemColors.Control
        Me.btnE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnE.Location = New System.Drawing.Point(318, 416)
        Me.btnE.Name = "btnE"
        Me.btnE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnE.Size = New System.Drawing.Size(30, 30)
        Me.btnE.TabIndex = 1121
        Me.btnE.Text = "E"
        Me.btnE.UseVisualStyleBackColor = False
        Me.btnE.Visible = False
        '
        'btnD
        '
        Me.btnD.BackColor = System.Drawing.SystemColors.Control
        Me.btnD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnD.Location = New System.Drawing.Point(286, 416)
        Me.btnD.Name = "btnD"
        Me.btnD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnD.Size = New System.Drawing.Size(30, 30)
        Me.btnD.TabIndex = 1120
        Me.btnD.Text = "D"
        Me.btnD.UseVisualStyleBackColor = False
        Me.btnD.Visible = False
        '
        'btnC
        '
        Me.btnC.BackColor = System.Drawing.SystemColors.Control
        Me.btnC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnC.Location = New System.Drawing.Point(254, 416)
        Me.btnC.Name = "btnC"
        Me.btnC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnC.Size = New System.Drawing.Size(30, 30)
        Me.btnC.TabIndex = 1119
        Me.btnC.Text = "C"
        Me.btnC.UseVisualStyleBackColor = False
        Me.btnC.Visible = False
        '
        'btnB
        '
        Me.btnB.BackColor = System.Drawing.SystemColors.Control
        Me.btnB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnB.Location = New System.Drawing.Point(222, 416)
        Me.btnB.Name = "btnB"
        Me.btnB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnB.Size = New System.Drawing.Size(30, 30)
        Me.btnB.TabIndex = 1118
        Me.btnB.Text = "B"
        Me.btnB.UseVisualStyleBackColor = False
        Me.btnB.Visible = False
        '
        'btnA
        '
        Me.btnA.BackColor = System.Drawing.SystemColors.Control
        Me.btnA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnA.Location = New System.Drawing.Point(190, 416)
        Me.btnA.Name = "btnA"
        Me.btnA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnA.Size = New System.Drawing.Size(30, 30)
        Me.btnA.TabIndex = 1117
        Me.btnA.Text = "A"
        Me.btnA.UseVisualStyleBackColor = False
        Me.btnA.Visible = False
        '
        'lblRound
        '
        Me.lblRound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRound.BackColor = System.Drawing.Color.Transparent
        Me.lblRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound.ForeColor = System.Drawing.Color.Lime
        Me.lblRound.Location = New System.Drawing.Point(687, 246)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(103, 18)
        Me.lblRound.TabIndex = 1106
        Me.lblRound.Text = "lblRound"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRound.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(690, 500)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(89, 37)
        Me.cmdExit.TabIndex = 1109
        Me.cmdExit.Text = "cmdExit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSolveIt
        '
        Me.cmdSolveIt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSolveIt.Enabled = False
        Me.cmdSolveIt.Location = New System.Drawing.Point(690, 458)
        Me.cmdSolveIt.Name = "cmdSolveIt"
        Me.cmdSolveIt.Size = New System.Drawing.Size(89, 37)
        Me.cmdSolveIt.TabIndex = 1108
        Me.cmdSolveIt.Text = "cmdSolveIt"
        Me.cmdSolveIt.UseVisualStyleBackColor = True
        '
        'cmdPause
        '
        Me.cmdPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPause.Enabled = False
        Me.cmdPause.Location = New System.Drawing.Point(690, 416)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(89, 37)
        Me.cmdPause.TabIndex = 1107
        Me.cmdPause.Text = "cmdPause"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(18, 400)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(124, 105)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 1104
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
        Me.lblScore.Location = New System.Drawing.Point(519, 29)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(266, 20)
        Me.lblScore.TabIndex = 1103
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
        Me.lblHighScore.Location = New System.Drawing.Point(520, 51)
        Me.lblHighScore.Name = "lblHighScore"
        Me.lblHighScore.Size = New System.Drawing.Size(270, 20)
        Me.lblHighScore.TabIndex = 1102
        Me.lblHighScore.Text = "lblHighScore"
        Me.lblHighScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHighScore.Visible = False
        '
        'TimerBar
        '
        Me.TimerBar.BackColor = System.Drawing.SystemColors.Control
        Me.TimerBar.Location = New System.Drawing.Point(13, 52)
        Me.TimerBar.MarqueeAnimationSpeed = 1000
        Me.TimerBar.Maximum = 90
        Me.TimerBar.Name = "TimerBar"
        Me.TimerBar.Size = New System.Drawing.Size(311, 10)
        Me.TimerBar.Step = 1
        Me.TimerBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.TimerBar.TabIndex = 1101
        Me.TimerBar.Visible = False
        '
        'cmdPlay
        '
        Me.cmdPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlay.Location = New System.Drawing.Point(690, 373)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(89, 37)
        Me.cmdPlay.TabIndex = 1100
        Me.cmdPlay.Text = "cmdPlay"
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'lblTimeRemaining
        '
        Me.lblTimeRemaining.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeRemaining.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
        Me.lblTimeRemaining.Location = New System.Drawing.Point(13, 31)
        Me.lblTimeRemaining.Name = "lblTimeRemaining"
        Me.lblTimeRemaining.Size = New System.Drawing.Size(312, 18)
        Me.lblTimeRemaining.TabIndex = 1099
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
        Me.lblZalbeVanPresents.Location = New System.Drawing.Point(14, 51)
        Me.lblZalbeVanPresents.Name = "lblZalbeVanPresents"
        Me.lblZalbeVanPresents.Size = New System.Drawing.Size(287, 20)
        Me.lblZalbeVanPresents.TabIndex = 1098
        Me.lblZalbeVanPresents.Text = "lblZalbeVanPresents"
        '
        'lblPartOf
        '
        Me.lblPartOf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartOf.BackColor = System.Drawing.Color.Transparent
        Me.lblPartOf.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartOf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPartOf.Location = New System.Drawing.Point(14, 128)
        Me.lblPartOf.Name = "lblPartOf"
        Me.lblPartOf.Size = New System.Drawing.Size(422, 20)
        Me.lblPartOf.TabIndex = 1105
        Me.lblPartOf.Text = "lblPartOf"
        '
        'lblTip
        '
        Me.lblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTip.Location = New System.Drawing.Point(66, 510)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(619, 20)
        Me.lblTip.TabIndex = 1111
        Me.lblTip.Text = "lblTip"
        '
        'lblGameName
        '
        Me.lblGameName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGameName.BackColor = System.Drawing.Color.Transparent
        Me.lblGameName.Font = New System.Drawing.Font("Trebuchet MS", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameName.ForeColor = System.Drawing.Color.Blue
        Me.lblGameName.Location = New System.Drawing.Point(14, 77)
        Me.lblGameName.Name = "lblGameName"
        Me.lblGameName.Size = New System.Drawing.Size(765, 51)
        Me.lblGameName.TabIndex = 1097
        Me.lblGameName.Text = "lblGameName"
        '
        'lblGameTip
        '
        Me.lblGameTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGameTip.BackColor = System.Drawing.Color.Transparent
        Me.lblGameTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGameTip.Location = New System.Drawing.Point(9, 510)
        Me.lblGameTip.Name = "lblGameTip"
        Me.lblGameTip.Size = New System.Drawing.Size(51, 20)
        Me.lblGameTip.TabIndex = 1110
        Me.lblGameTip.Text = "lblGameTip"
        Me.lblGameTip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrGuessTimer
        '
        Me.tmrGuessTimer.Interval = 500
        '
        'lblInformation
        '
        Me.lblInformation.BackColor = System.Drawing.Color.Transparent
        Me.lblInformation.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformation.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblInformation.Location = New System.Drawing.Point(110, 360)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(574, 18)
        Me.lblInformation.TabIndex = 1153
        Me.lblInformation.Text = "lblInformation"
        Me.lblInformation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInformation.Visible = False
        '
        'picBox4
        '
        Me.picBox4.Image = CType(resources.GetObject("picBox4.Image"), System.Drawing.Image)
        Me.picBox4.Location = New System.Drawing.Point(351, 340)
        Me.picBox4.Name = "picBox4"
        Me.picBox4.Size = New System.Drawing.Size(38, 58)
        Me.picBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox4.TabIndex = 1154
        Me.picBox4.TabStop = False
        '
        'picBox3
        '
        Me.picBox3.Image = CType(resources.GetObject("picBox3.Image"), System.Drawing.Image)
        Me.picBox3.Location = New System.Drawing.Point(453, 333)
        Me.picBox3.Name = "picBox3"
        Me.picBox3.Size = New System.Drawing.Size(55, 58)
        Me.picBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox3.TabIndex = 1155
        Me.picBox3.TabStop = False
        '
        'picBox5
        '
        Me.picBox5.Image = CType(resources.GetObject("picBox5.Image"), System.Drawing.Image)
        Me.picBox5.Location = New System.Drawing.Point(523, 318)
        Me.picBox5.Name = "picBox5"
        Me.picBox5.Size = New System.Drawing.Size(55, 80)
        Me.picBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox5.TabIndex = 1156
        Me.picBox5.TabStop = False
        '
        'picBox6
        '
        Me.picBox6.Image = CType(resources.GetObject("picBox6.Image"), System.Drawing.Image)
        Me.picBox6.Location = New System.Drawing.Point(309, 330)
        Me.picBox6.Name = "picBox6"
        Me.picBox6.Size = New System.Drawing.Size(29, 36)
        Me.picBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox6.TabIndex = 1157
        Me.picBox6.TabStop = False
        Me.picBox6.Visible = False
        '
        'picBox7
        '
        Me.picBox7.Image = CType(resources.GetObject("picBox7.Image"), System.Drawing.Image)
        Me.picBox7.Location = New System.Drawing.Point(146, 318)
        Me.picBox7.Name = "picBox7"
        Me.picBox7.Size = New System.Drawing.Size(57, 61)
        Me.picBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox7.TabIndex = 1158
        Me.picBox7.TabStop = False
        Me.picBox7.Visible = False
        '
        'picBox9
        '
        Me.picBox9.Image = CType(resources.GetObject("picBox9.Image"), System.Drawing.Image)
        Me.picBox9.Location = New System.Drawing.Point(635, 330)
        Me.picBox9.Name = "picBox9"
        Me.picBox9.Size = New System.Drawing.Size(44, 61)
        Me.picBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox9.TabIndex = 1159
        Me.picBox9.TabStop = False
        Me.picBox9.Visible = False
        '
        'picBox8
        '
        Me.picBox8.Image = CType(resources.GetObject("picBox8.Image"), System.Drawing.Image)
        Me.picBox8.Location = New System.Drawing.Point(700, 288)
        Me.picBox8.Name = "picBox8"
        Me.picBox8.Size = New System.Drawing.Size(57, 61)
        Me.picBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox8.TabIndex = 1160
        Me.picBox8.TabStop = False
        Me.picBox8.Visible = False
        '
        'picBox10
        '
        Me.picBox10.Image = CType(resources.GetObject("picBox10.Image"), System.Drawing.Image)
        Me.picBox10.Location = New System.Drawing.Point(584, 318)
        Me.picBox10.Name = "picBox10"
        Me.picBox10.Size = New System.Drawing.Size(38, 42)
        Me.picBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox10.TabIndex = 1161
        Me.picBox10.TabStop = False
        Me.picBox10.Visible = False
        '
        'picBox11
        '
        Me.picBox11.Image = CType(resources.GetObject("picBox11.Image"), System.Drawing.Image)
        Me.picBox11.Location = New System.Drawing.Point(85, 288)
        Me.picBox11.Name = "picBox11"
        Me.picBox11.Size = New System.Drawing.Size(57, 61)
        Me.picBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox11.TabIndex = 1161
        Me.picBox11.TabStop = False
        Me.picBox11.Visible = False
        '
        'picBox12
        '
        Me.picBox12.Image = CType(resources.GetObject("picBox12.Image"), System.Drawing.Image)
        Me.picBox12.Location = New System.Drawing.Point(405, 320)
        Me.picBox12.Name = "picBox12"
        Me.picBox12.Size = New System.Drawing.Size(42, 54)
        Me.picBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBox12.TabIndex = 1162
        Me.picBox12.TabStop = False
        Me.picBox12.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(190, 485)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(414, 48)
        Me.PictureBox1.TabIndex = 1163
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'frmWordScramble
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.Background_PC
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picBox9)
        Me.Controls.Add(Me.picBox10)
        Me.Controls.Add(Me.picBox8)
        Me.Controls.Add(Me.picBox7)
        Me.Controls.Add(Me.picBox5)
        Me.Controls.Add(Me.picBox12)
        Me.Controls.Add(Me.picBox6)
        Me.Controls.Add(Me.picBox11)
        Me.Controls.Add(Me.picBox1)
        Me.Controls.Add(Me.picBox3)
        Me.Controls.Add(Me.picBox4)
        Me.Controls.Add(Me.picBox2)
        Me.Controls.Add(Me.lblInformation)
        Me.Controls.Add(Me.picGuess8)
        Me.Controls.Add(Me.picGuess7)
        Me.Controls.Add(Me.picGuess3)
        Me.Controls.Add(Me.GuessBar)
        Me.Controls.Add(Me.picGuess1)
        Me.Controls.Add(Me.picGuess2)
        Me.Controls.Add(Me.picGuess4)
        Me.Controls.Add(Me.picGuess5)
        Me.Controls.Add(Me.picGuess6)
        Me.Controls.Add(Me.grpPhrase)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnQ)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSolveIt)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.picDecorative1)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblHighScore)
        Me.Controls.Add(Me.TimerBar)
        Me.Controls.Add(Me.cmdPlay)
        Me.Controls.Add(Me.lblTimeRemaining)
        Me.Controls.Add(Me.lblZalbeVanPresents)
        Me.Controls.Add(Me.lblPartOf)
        Me.Controls.Add(Me.lblGameName)
        Me.Controls.Add(Me.lblGameTip)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTip)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmWordScramble"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmWordScramble"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picGuess8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuess6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPhrase.ResumeLayout(False)
        CType(Me.picDecorative1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
