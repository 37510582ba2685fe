Partial Class frmPickAPair
    Inherits System.Windows.Forms.Form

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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPickAPair))
        Me.lblRuns = New System.Windows.Forms.Label()
        Me.lblPairs = New System.Windows.Forms.Label()
        Me.lblScoreMessage = New System.Windows.Forms.Label()
        Me.FieldCard10 = New System.Windows.Forms.PictureBox()
        Me.FieldCard11 = New System.Windows.Forms.PictureBox()
        Me.FieldCard12 = New System.Windows.Forms.PictureBox()
        Me.FieldCard13 = New System.Windows.Forms.PictureBox()
        Me.cmdTakeScore = New System.Windows.Forms.Button()
        Me.lblRemaining = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.picSplashScreen3 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen5 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen4 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen2 = New System.Windows.Forms.PictureBox()
        Me.picSplashScreen1 = New System.Windows.Forms.PictureBox()
        Me.picDecorative1 = New System.Windows.Forms.PictureBox()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.lblHighScore = New System.Windows.Forms.Label()
        Me.TimerBar = New System.Windows.Forms.ProgressBar()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdPlay = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblTimeRemaining = New System.Windows.Forms.Label()
        Me.lblZalbeVanPresents = New System.Windows.Forms.Label()
        Me.lblPartOf = New System.Windows.Forms.Label()
        Me.FieldCard9 = New System.Windows.Forms.PictureBox()
        Me.FieldCard7 = New System.Windows.Forms.PictureBox()
        Me.FieldCard6 = New System.Windows.Forms.PictureBox()
        Me.FieldCard8 = New System.Windows.Forms.PictureBox()
        Me.FieldCard4 = New System.Windows.Forms.PictureBox()
        Me.lblGameName = New System.Windows.Forms.Label()
        Me.FieldCard3 = New System.Windows.Forms.PictureBox()
        Me.FieldCard2 = New System.Windows.Forms.PictureBox()
        Me.FieldCard1 = New System.Windows.Forms.PictureBox()
        Me.FieldCard5 = New System.Windows.Forms.PictureBox()
        Me.FieldCard14 = New System.Windows.Forms.PictureBox()
        Me.FieldCard23 = New System.Windows.Forms.PictureBox()
        Me.FieldCard19 = New System.Windows.Forms.PictureBox()
        Me.FieldCard20 = New System.Windows.Forms.PictureBox()
        Me.FieldCard21 = New System.Windows.Forms.PictureBox()
        Me.FieldCard22 = New System.Windows.Forms.PictureBox()
        Me.FieldCard18 = New System.Windows.Forms.PictureBox()
        Me.FieldCard16 = New System.Windows.Forms.PictureBox()
        Me.FieldCard15 = New System.Windows.Forms.PictureBox()
        Me.FieldCard17 = New System.Windows.Forms.PictureBox()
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
        Me.UpCard1 = New System.Windows.Forms.PictureBox()
        Me.Upcard2 = New System.Windows.Forms.PictureBox()
        Me.Upcard3 = New System.Windows.Forms.PictureBox()
        Me.Upcard4 = New System.Windows.Forms.PictureBox()
        Me.Upcard5 = New System.Windows.Forms.PictureBox()
        Me.Upcard6 = New System.Windows.Forms.PictureBox()
        Me.Upcard7 = New System.Windows.Forms.PictureBox()
        Me.Upcard8 = New System.Windows.Forms.PictureBox()
        Me.Upcard9 = New System.Windows.Forms.PictureBox()
        Me.Upcard10 = New System.Windows.Forms.PictureBox()
        Me.Upcard11 = New System.Windows.Forms.PictureBox()
        Me.Upcard12 = New System.Windows.Forms.PictureBox()
        Me.Upcard13 = New System.Windows.Forms.PictureBox()
        Me.Upcard14 = New System.Windows.Forms.PictureBox()
        Me.Upcard15 = New System.Windows.Forms.PictureBox()
        Me.Upcard16 = New System.Windows.Forms.PictureBox()
        Me.Upcard17 = New System.Windows.Forms.PictureBox()
        Me.Upcard18 = New System.Windows.Forms.PictureBox()
        Me.Upcard19 = New System.Windows.Forms.PictureBox()
        Me.Upcard20 = New System.Windows.Forms.PictureBox()
        Me.Upcard21 = New System.Windows.Forms.PictureBox()
        Me.Upcard22 = New System.Windows.Forms.PictureBox()
        Me.Upcard23 = New System.Windows.Forms.PictureBox()
        Me.Upcard24 = New System.Windows.Forms.PictureBox()
        Me.Upcard25 = New System.Windows.Forms.PictureBox()
        Me.Upcard26 = New System.Windows.Forms.PictureBox()
        Me.Upcard28 = New System.Windows.Forms.PictureBox()
        Me.Upcard27 = New System.Windows.Forms.PictureBox()
        Me.UpCard29 = New System.Windows.Forms.PictureBox()
        Me.tmrEndBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLogoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrGameTimer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.statusMakeBonus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusCardTotald = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusTimerInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrScoreMessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.tmrSmileyTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAstronaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlueCheckers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIsland = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoldenRod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMagenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClouds = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSandDune = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFish = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTurquoise = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlaySounds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGameOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowBackgroundImage = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblGameTip = New System.Windows.Forms.Label()
        Me.picBackGroundImage = New System.Windows.Forms.PictureBox()
        Me.Deck0 = New System.Windows.Forms.PictureBox()
        CType(Me.FieldCard10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplashScreen1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecorative1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldCard17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck30, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck31, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck32, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck33, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck34, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck35, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck36, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck37, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck38, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck39, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck40, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck41, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck42, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck43, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck44, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck45, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck46, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck47, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck48, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck49, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck50, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck51, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck52, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Upcard27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpCard29, ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBackGroundImage, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck0, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRuns
        '
        Me.lblRuns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRuns.AutoSize = True
        Me.lblRuns.BackColor = System.Drawing.Color.Transparent
        Me.lblRuns.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuns.ForeColor = System.Drawing.Color.Lime
        Me.lblRuns.Location = New System.Drawing.Point(686, 143)
        Me.lblRuns.Name = "lblRuns"
        Me.lblRuns.Size = New System.Drawing.Size(49, 18)
        Me.lblRuns.TabIndex = 642
        Me.lblRuns.Text = "lblRuns"
        Me.lblRuns.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRuns.Visible = False
        '
        'lblPairs
        '
        Me.lblPairs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPairs.BackColor = System.Drawing.Color.Transparent
        Me.lblPairs.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblPairs.ForeColor = System.Drawing.Color.Lime
        Me.lblPairs.Location = New System.Drawing.Point(686, 174)
        Me.lblPairs.Name = "lblPairs"
        Me.lblPairs.Size = New System.Drawing.Size(90, 20)
        Me.lblPairs.TabIndex = 641
        Me.lblPairs.Text = "lblPairs"
        Me.lblPairs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPairs.Visible = False
        '
        'lblScoreMessage
        '
        Me.lblScoreMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScoreMessage.AutoSize = True
        Me.lblScoreMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreMessage.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreMessage.ForeColor = System.Drawing.Color.Purple
        Me.lblScoreMessage.Location = New System.Drawing.Point(18, 391)
        Me.lblScoreMessage.Name = "lblScoreMessage"
        Me.lblScoreMessage.Size = New System.Drawing.Size(103, 18)
        Me.lblScoreMessage.TabIndex = 640
        Me.lblScoreMessage.Text = "lblScoreMessage"
        Me.lblScoreMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblScoreMessage.Visible = False
        '
        'FieldCard10
        '
        Me.FieldCard10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard10.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard10.Location = New System.Drawing.Point(123, 179)
        Me.FieldCard10.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard10.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard10.Name = "FieldCard10"
        Me.FieldCard10.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard10.TabIndex = 634
        Me.FieldCard10.TabStop = False
        Me.FieldCard10.Visible = False
        '
        'FieldCard11
        '
        Me.FieldCard11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard11.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard11.Location = New System.Drawing.Point(240, 179)
        Me.FieldCard11.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard11.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard11.Name = "FieldCard11"
        Me.FieldCard11.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard11.TabIndex = 635
        Me.FieldCard11.TabStop = False
        Me.FieldCard11.Visible = False
        '
        'FieldCard12
        '
        Me.FieldCard12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard12.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard12.Location = New System.Drawing.Point(357, 179)
        Me.FieldCard12.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard12.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard12.Name = "FieldCard12"
        Me.FieldCard12.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard12.TabIndex = 636
        Me.FieldCard12.TabStop = False
        Me.FieldCard12.Visible = False
        '
        'FieldCard13
        '
        Me.FieldCard13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard13.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard13.Location = New System.Drawing.Point(474, 179)
        Me.FieldCard13.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard13.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard13.Name = "FieldCard13"
        Me.FieldCard13.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard13.TabIndex = 637
        Me.FieldCard13.TabStop = False
        Me.FieldCard13.Visible = False
        '
        'cmdTakeScore
        '
        Me.cmdTakeScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTakeScore.Enabled = False
        Me.cmdTakeScore.Location = New System.Drawing.Point(691, 450)
        Me.cmdTakeScore.Name = "cmdTakeScore"
        Me.cmdTakeScore.Size = New System.Drawing.Size(89, 37)
        Me.cmdTakeScore.TabIndex = 638
        Me.cmdTakeScore.Text = "cmdTakeScore"
        Me.cmdTakeScore.UseVisualStyleBackColor = True
        '
        'lblRemaining
        '
        Me.lblRemaining.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRemaining.AutoSize = True
        Me.lblRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblRemaining.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemaining.ForeColor = System.Drawing.Color.Lime
        Me.lblRemaining.Location = New System.Drawing.Point(686, 205)
        Me.lblRemaining.Name = "lblRemaining"
        Me.lblRemaining.Size = New System.Drawing.Size(54, 18)
        Me.lblRemaining.TabIndex = 574
        Me.lblRemaining.Text = "lblCards"
        Me.lblRemaining.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRemaining.Visible = False
        '
        'lblRound
        '
        Me.lblRound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRound.BackColor = System.Drawing.Color.Transparent
        Me.lblRound.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.lblRound.ForeColor = System.Drawing.Color.Lime
        Me.lblRound.Location = New System.Drawing.Point(686, 236)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(90, 20)
        Me.lblRound.TabIndex = 573
        Me.lblRound.Text = "lblRound"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRound.Visible = False
        '
        'picSplashScreen3
        '
        Me.picSplashScreen3.BackColor = System.Drawing.Color.Black
        Me.picSplashScreen3.Image = CType(resources.GetObject("picSplashScreen3.Image"), System.Drawing.Image)
        Me.picSplashScreen3.Location = New System.Drawing.Point(21, 267)
        Me.picSplashScreen3.Name = "picSplashScreen3"
        Me.picSplashScreen3.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen3.TabIndex = 568
        Me.picSplashScreen3.TabStop = False
        '
        'picSplashScreen5
        '
        Me.picSplashScreen5.BackColor = System.Drawing.Color.Black
        Me.picSplashScreen5.Image = CType(resources.GetObject("picSplashScreen5.Image"), System.Drawing.Image)
        Me.picSplashScreen5.Location = New System.Drawing.Point(1, 246)
        Me.picSplashScreen5.Name = "picSplashScreen5"
        Me.picSplashScreen5.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen5.TabIndex = 567
        Me.picSplashScreen5.TabStop = False
        '
        'picSplashScreen4
        '
        Me.picSplashScreen4.BackColor = System.Drawing.Color.Black
        Me.picSplashScreen4.Image = CType(resources.GetObject("picSplashScreen4.Image"), System.Drawing.Image)
        Me.picSplashScreen4.Location = New System.Drawing.Point(21, 215)
        Me.picSplashScreen4.Name = "picSplashScreen4"
        Me.picSplashScreen4.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen4.TabIndex = 566
        Me.picSplashScreen4.TabStop = False
        '
        'picSplashScreen2
        '
        Me.picSplashScreen2.BackColor = System.Drawing.Color.Black
        Me.picSplashScreen2.Image = CType(resources.GetObject("picSplashScreen2.Image"), System.Drawing.Image)
        Me.picSplashScreen2.Location = New System.Drawing.Point(21, 186)
        Me.picSplashScreen2.Name = "picSplashScreen2"
        Me.picSplashScreen2.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen2.TabIndex = 565
        Me.picSplashScreen2.TabStop = False
        '
        'picSplashScreen1
        '
        Me.picSplashScreen1.BackColor = System.Drawing.Color.Black
        Me.picSplashScreen1.Image = CType(resources.GetObject("picSplashScreen1.Image"), System.Drawing.Image)
        Me.picSplashScreen1.Location = New System.Drawing.Point(1, 205)
        Me.picSplashScreen1.Name = "picSplashScreen1"
        Me.picSplashScreen1.Size = New System.Drawing.Size(71, 96)
        Me.picSplashScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSplashScreen1.TabIndex = 564
        Me.picSplashScreen1.TabStop = False
        '
        'picDecorative1
        '
        Me.picDecorative1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDecorative1.BackColor = System.Drawing.Color.Transparent
        Me.picDecorative1.Location = New System.Drawing.Point(21, 422)
        Me.picDecorative1.Name = "picDecorative1"
        Me.picDecorative1.Size = New System.Drawing.Size(96, 75)
        Me.picDecorative1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDecorative1.TabIndex = 562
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
        Me.lblScore.Location = New System.Drawing.Point(528, 30)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(208, 20)
        Me.lblScore.TabIndex = 561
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
        Me.lblHighScore.Location = New System.Drawing.Point(529, 50)
        Me.lblHighScore.Name = "lblHighScore"
        Me.lblHighScore.Size = New System.Drawing.Size(208, 20)
        Me.lblHighScore.TabIndex = 560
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
        Me.TimerBar.Size = New System.Drawing.Size(311, 10)
        Me.TimerBar.Step = 1
        Me.TimerBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.TimerBar.TabIndex = 559
        Me.TimerBar.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(691, 494)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(89, 37)
        Me.cmdExit.TabIndex = 556
        Me.cmdExit.Text = "cmdExit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPause
        '
        Me.cmdPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPause.Enabled = False
        Me.cmdPause.Location = New System.Drawing.Point(691, 406)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(89, 37)
        Me.cmdPause.TabIndex = 555
        Me.cmdPause.Text = "cmdPause"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'cmdPlay
        '
        Me.cmdPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlay.Location = New System.Drawing.Point(691, 362)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(89, 37)
        Me.cmdPlay.TabIndex = 554
        Me.cmdPlay.Text = "cmdPlay"
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblMessage.Location = New System.Drawing.Point(123, 386)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(312, 145)
        Me.lblMessage.TabIndex = 553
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
        Me.lblTimeRemaining.Size = New System.Drawing.Size(310, 18)
        Me.lblTimeRemaining.TabIndex = 552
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
        Me.lblZalbeVanPresents.TabIndex = 551
        Me.lblZalbeVanPresents.Text = "lblZalbeVanPresents"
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
        Me.lblPartOf.TabIndex = 563
        Me.lblPartOf.Text = "lblPartOf"
        '
        'FieldCard9
        '
        Me.FieldCard9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard9.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard9.Location = New System.Drawing.Point(532, 139)
        Me.FieldCard9.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard9.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard9.Name = "FieldCard9"
        Me.FieldCard9.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard9.TabIndex = 633
        Me.FieldCard9.TabStop = False
        Me.FieldCard9.Visible = False
        '
        'FieldCard7
        '
        Me.FieldCard7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard7.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard7.Location = New System.Drawing.Point(298, 139)
        Me.FieldCard7.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard7.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard7.Name = "FieldCard7"
        Me.FieldCard7.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard7.TabIndex = 631
        Me.FieldCard7.TabStop = False
        Me.FieldCard7.Visible = False
        '
        'FieldCard6
        '
        Me.FieldCard6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard6.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard6.Location = New System.Drawing.Point(181, 139)
        Me.FieldCard6.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard6.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard6.Name = "FieldCard6"
        Me.FieldCard6.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard6.TabIndex = 630
        Me.FieldCard6.TabStop = False
        Me.FieldCard6.Visible = False
        '
        'FieldCard8
        '
        Me.FieldCard8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard8.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard8.Location = New System.Drawing.Point(415, 139)
        Me.FieldCard8.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard8.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard8.Name = "FieldCard8"
        Me.FieldCard8.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard8.TabIndex = 632
        Me.FieldCard8.TabStop = False
        Me.FieldCard8.Visible = False
        '
        'FieldCard4
        '
        Me.FieldCard4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard4.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard4.Location = New System.Drawing.Point(474, 99)
        Me.FieldCard4.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard4.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard4.Name = "FieldCard4"
        Me.FieldCard4.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard4.TabIndex = 572
        Me.FieldCard4.TabStop = False
        Me.FieldCard4.Visible = False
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
        Me.lblGameName.TabIndex = 550
        Me.lblGameName.Text = "lblGameName"
        '
        'FieldCard3
        '
        Me.FieldCard3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard3.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard3.Location = New System.Drawing.Point(357, 99)
        Me.FieldCard3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard3.Name = "FieldCard3"
        Me.FieldCard3.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard3.TabIndex = 571
        Me.FieldCard3.TabStop = False
        Me.FieldCard3.Visible = False
        '
        'FieldCard2
        '
        Me.FieldCard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard2.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard2.Location = New System.Drawing.Point(240, 99)
        Me.FieldCard2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard2.Name = "FieldCard2"
        Me.FieldCard2.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard2.TabIndex = 570
        Me.FieldCard2.TabStop = False
        Me.FieldCard2.Visible = False
        '
        'FieldCard1
        '
        Me.FieldCard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard1.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard1.Location = New System.Drawing.Point(123, 99)
        Me.FieldCard1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard1.Name = "FieldCard1"
        Me.FieldCard1.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard1.TabIndex = 569
        Me.FieldCard1.TabStop = False
        Me.FieldCard1.Visible = False
        '
        'FieldCard5
        '
        Me.FieldCard5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard5.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard5.Location = New System.Drawing.Point(591, 99)
        Me.FieldCard5.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard5.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard5.Name = "FieldCard5"
        Me.FieldCard5.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard5.TabIndex = 644
        Me.FieldCard5.TabStop = False
        Me.FieldCard5.Visible = False
        '
        'FieldCard14
        '
        Me.FieldCard14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard14.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard14.Location = New System.Drawing.Point(591, 179)
        Me.FieldCard14.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard14.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard14.Name = "FieldCard14"
        Me.FieldCard14.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard14.TabIndex = 645
        Me.FieldCard14.TabStop = False
        Me.FieldCard14.Visible = False
        '
        'FieldCard23
        '
        Me.FieldCard23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard23.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard23.Location = New System.Drawing.Point(591, 259)
        Me.FieldCard23.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard23.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard23.Name = "FieldCard23"
        Me.FieldCard23.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard23.TabIndex = 654
        Me.FieldCard23.TabStop = False
        Me.FieldCard23.Visible = False
        '
        'FieldCard19
        '
        Me.FieldCard19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard19.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard19.Location = New System.Drawing.Point(123, 259)
        Me.FieldCard19.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard19.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard19.Name = "FieldCard19"
        Me.FieldCard19.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard19.TabIndex = 650
        Me.FieldCard19.TabStop = False
        Me.FieldCard19.Visible = False
        '
        'FieldCard20
        '
        Me.FieldCard20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard20.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard20.Location = New System.Drawing.Point(240, 259)
        Me.FieldCard20.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard20.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard20.Name = "FieldCard20"
        Me.FieldCard20.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard20.TabIndex = 651
        Me.FieldCard20.TabStop = False
        Me.FieldCard20.Visible = False
        '
        'FieldCard21
        '
        Me.FieldCard21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard21.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard21.Location = New System.Drawing.Point(357, 259)
        Me.FieldCard21.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard21.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard21.Name = "FieldCard21"
        Me.FieldCard21.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard21.TabIndex = 652
        Me.FieldCard21.TabStop = False
        Me.FieldCard21.Visible = False
        '
        'FieldCard22
        '
        Me.FieldCard22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard22.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard22.Location = New System.Drawing.Point(474, 259)
        Me.FieldCard22.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard22.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard22.Name = "FieldCard22"
        Me.FieldCard22.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard22.TabIndex = 653
        Me.FieldCard22.TabStop = False
        Me.FieldCard22.Visible = False
        '
        'FieldCard18
        '
        Me.FieldCard18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard18.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard18.Location = New System.Drawing.Point(532, 219)
        Me.FieldCard18.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard18.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard18.Name = "FieldCard18"
        Me.FieldCard18.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard18.TabIndex = 649
        Me.FieldCard18.TabStop = False
        Me.FieldCard18.Visible = False
        '
        'FieldCard16
        '
        Me.FieldCard16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard16.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard16.Location = New System.Drawing.Point(298, 219)
        Me.FieldCard16.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard16.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard16.Name = "FieldCard16"
        Me.FieldCard16.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard16.TabIndex = 647
        Me.FieldCard16.TabStop = False
        Me.FieldCard16.Visible = False
        '
        'FieldCard15
        '
        Me.FieldCard15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard15.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard15.Location = New System.Drawing.Point(181, 219)
        Me.FieldCard15.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard15.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard15.Name = "FieldCard15"
        Me.FieldCard15.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard15.TabIndex = 646
        Me.FieldCard15.TabStop = False
        Me.FieldCard15.Visible = False
        '
        'FieldCard17
        '
        Me.FieldCard17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldCard17.BackColor = System.Drawing.Color.Transparent
        Me.FieldCard17.Location = New System.Drawing.Point(415, 219)
        Me.FieldCard17.MaximumSize = New System.Drawing.Size(110, 150)
        Me.FieldCard17.MinimumSize = New System.Drawing.Size(78, 109)
        Me.FieldCard17.Name = "FieldCard17"
        Me.FieldCard17.Size = New System.Drawing.Size(78, 109)
        Me.FieldCard17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FieldCard17.TabIndex = 648
        Me.FieldCard17.TabStop = False
        Me.FieldCard17.Visible = False
        '
        'Deck1
        '
        Me.Deck1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck1.BackColor = System.Drawing.Color.Transparent
        Me.Deck1.Location = New System.Drawing.Point(357, 425)
        Me.Deck1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck1.Name = "Deck1"
        Me.Deck1.Size = New System.Drawing.Size(78, 109)
        Me.Deck1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck1.TabIndex = 706
        Me.Deck1.TabStop = False
        Me.Deck1.Visible = False
        '
        'Deck2
        '
        Me.Deck2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck2.BackColor = System.Drawing.Color.Transparent
        Me.Deck2.Location = New System.Drawing.Point(353, 425)
        Me.Deck2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck2.Name = "Deck2"
        Me.Deck2.Size = New System.Drawing.Size(78, 109)
        Me.Deck2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck2.TabIndex = 705
        Me.Deck2.TabStop = False
        Me.Deck2.Visible = False
        '
        'Deck3
        '
        Me.Deck3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck3.BackColor = System.Drawing.Color.Transparent
        Me.Deck3.Location = New System.Drawing.Point(349, 425)
        Me.Deck3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck3.Name = "Deck3"
        Me.Deck3.Size = New System.Drawing.Size(78, 109)
        Me.Deck3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck3.TabIndex = 704
        Me.Deck3.TabStop = False
        Me.Deck3.Visible = False
        '
        'Deck4
        '
        Me.Deck4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck4.BackColor = System.Drawing.Color.Transparent
        Me.Deck4.Location = New System.Drawing.Point(345, 425)
        Me.Deck4.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck4.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck4.Name = "Deck4"
        Me.Deck4.Size = New System.Drawing.Size(78, 109)
        Me.Deck4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck4.TabIndex = 703
        Me.Deck4.TabStop = False
        Me.Deck4.Visible = False
        '
        'Deck5
        '
        Me.Deck5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck5.BackColor = System.Drawing.Color.Transparent
        Me.Deck5.Location = New System.Drawing.Point(341, 425)
        Me.Deck5.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck5.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck5.Name = "Deck5"
        Me.Deck5.Size = New System.Drawing.Size(78, 109)
        Me.Deck5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck5.TabIndex = 702
        Me.Deck5.TabStop = False
        Me.Deck5.Visible = False
        '
        'Deck6
        '
        Me.Deck6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck6.BackColor = System.Drawing.Color.Transparent
        Me.Deck6.Location = New System.Drawing.Point(337, 425)
        Me.Deck6.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck6.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck6.Name = "Deck6"
        Me.Deck6.Size = New System.Drawing.Size(78, 109)
        Me.Deck6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck6.TabIndex = 701
        Me.Deck6.TabStop = False
        Me.Deck6.Visible = False
        '
        'Deck7
        '
        Me.Deck7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck7.BackColor = System.Drawing.Color.Transparent
        Me.Deck7.Location = New System.Drawing.Point(333, 425)
        Me.Deck7.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck7.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck7.Name = "Deck7"
        Me.Deck7.Size = New System.Drawing.Size(78, 109)
        Me.Deck7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck7.TabIndex = 700
        Me.Deck7.TabStop = False
        Me.Deck7.Visible = False
        '
        'Deck8
        '
        Me.Deck8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck8.BackColor = System.Drawing.Color.Transparent
        Me.Deck8.Location = New System.Drawing.Point(329, 425)
        Me.Deck8.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck8.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck8.Name = "Deck8"
        Me.Deck8.Size = New System.Drawing.Size(78, 109)
        Me.Deck8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck8.TabIndex = 699
        Me.Deck8.TabStop = False
        Me.Deck8.Visible = False
        '
        'Deck9
        '
        Me.Deck9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck9.BackColor = System.Drawing.Color.Transparent
        Me.Deck9.Location = New System.Drawing.Point(325, 425)
        Me.Deck9.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck9.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck9.Name = "Deck9"
        Me.Deck9.Size = New System.Drawing.Size(78, 109)
        Me.Deck9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck9.TabIndex = 698
        Me.Deck9.TabStop = False
        Me.Deck9.Visible = False
        '
        'Deck10
        '
        Me.Deck10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck10.BackColor = System.Drawing.Color.Transparent
        Me.Deck10.Location = New System.Drawing.Point(321, 425)
        Me.Deck10.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck10.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck10.Name = "Deck10"
        Me.Deck10.Size = New System.Drawing.Size(78, 109)
        Me.Deck10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck10.TabIndex = 697
        Me.Deck10.TabStop = False
        Me.Deck10.Visible = False
        '
        'Deck11
        '
        Me.Deck11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck11.BackColor = System.Drawing.Color.Transparent
        Me.Deck11.Location = New System.Drawing.Point(317, 425)
        Me.Deck11.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck11.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck11.Name = "Deck11"
        Me.Deck11.Size = New System.Drawing.Size(78, 109)
        Me.Deck11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck11.TabIndex = 696
        Me.Deck11.TabStop = False
        Me.Deck11.Visible = False
        '
        'Deck12
        '
        Me.Deck12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck12.BackColor = System.Drawing.Color.Transparent
        Me.Deck12.Location = New System.Drawing.Point(313, 425)
        Me.Deck12.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck12.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck12.Name = "Deck12"
        Me.Deck12.Size = New System.Drawing.Size(78, 109)
        Me.Deck12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck12.TabIndex = 695
        Me.Deck12.TabStop = False
        Me.Deck12.Visible = False
        '
        'Deck13
        '
        Me.Deck13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck13.BackColor = System.Drawing.Color.Transparent
        Me.Deck13.Location = New System.Drawing.Point(309, 425)
        Me.Deck13.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck13.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck13.Name = "Deck13"
        Me.Deck13.Size = New System.Drawing.Size(78, 109)
        Me.Deck13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck13.TabIndex = 694
        Me.Deck13.TabStop = False
        Me.Deck13.Visible = False
        '
        'Deck14
        '
        Me.Deck14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck14.BackColor = System.Drawing.Color.Transparent
        Me.Deck14.Location = New System.Drawing.Point(305, 425)
        Me.Deck14.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck14.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck14.Name = "Deck14"
        Me.Deck14.Size = New System.Drawing.Size(78, 109)
        Me.Deck14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck14.TabIndex = 693
        Me.Deck14.TabStop = False
        Me.Deck14.Visible = False
        '
        'Deck15
        '
        Me.Deck15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck15.BackColor = System.Drawing.Color.Transparent
        Me.Deck15.Location = New System.Drawing.Point(301, 425)
        Me.Deck15.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck15.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck15.Name = "Deck15"
        Me.Deck15.Size = New System.Drawing.Size(78, 109)
        Me.Deck15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck15.TabIndex = 692
        Me.Deck15.TabStop = False
        Me.Deck15.Visible = False
        '
        'Deck16
        '
        Me.Deck16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck16.BackColor = System.Drawing.Color.Transparent
        Me.Deck16.Location = New System.Drawing.Point(297, 425)
        Me.Deck16.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck16.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck16.Name = "Deck16"
        Me.Deck16.Size = New System.Drawing.Size(78, 109)
        Me.Deck16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck16.TabIndex = 691
        Me.Deck16.TabStop = False
        Me.Deck16.Visible = False
        '
        'Deck17
        '
        Me.Deck17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck17.BackColor = System.Drawing.Color.Transparent
        Me.Deck17.Location = New System.Drawing.Point(293, 425)
        Me.Deck17.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck17.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck17.Name = "Deck17"
        Me.Deck17.Size = New System.Drawing.Size(78, 109)
        Me.Deck17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck17.TabIndex = 690
        Me.Deck17.TabStop = False
        Me.Deck17.Visible = False
        '
        'Deck18
        '
        Me.Deck18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck18.BackColor = System.Drawing.Color.Transparent
        Me.Deck18.Location = New System.Drawing.Point(289, 425)
        Me.Deck18.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck18.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck18.Name = "Deck18"
        Me.Deck18.Size = New System.Drawing.Size(78, 109)
        Me.Deck18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck18.TabIndex = 689
        Me.Deck18.TabStop = False
        Me.Deck18.Visible = False
        '
        'Deck19
        '
        Me.Deck19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck19.BackColor = System.Drawing.Color.Transparent
        Me.Deck19.Location = New System.Drawing.Point(285, 425)
        Me.Deck19.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck19.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck19.Name = "Deck19"
        Me.Deck19.Size = New System.Drawing.Size(78, 109)
        Me.Deck19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck19.TabIndex = 688
        Me.Deck19.TabStop = False
        Me.Deck19.Visible = False
        '
        'Deck20
        '
        Me.Deck20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck20.BackColor = System.Drawing.Color.Transparent
        Me.Deck20.Location = New System.Drawing.Point(281, 425)
        Me.Deck20.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck20.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck20.Name = "Deck20"
        Me.Deck20.Size = New System.Drawing.Size(78, 109)
        Me.Deck20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck20.TabIndex = 687
        Me.Deck20.TabStop = False
        Me.Deck20.Visible = False
        '
        'Deck21
        '
        Me.Deck21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck21.BackColor = System.Drawing.Color.Transparent
        Me.Deck21.Location = New System.Drawing.Point(277, 425)
        Me.Deck21.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck21.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck21.Name = "Deck21"
        Me.Deck21.Size = New System.Drawing.Size(78, 109)
        Me.Deck21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck21.TabIndex = 686
        Me.Deck21.TabStop = False
        Me.Deck21.Visible = False
        '
        'Deck22
        '
        Me.Deck22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck22.BackColor = System.Drawing.Color.Transparent
        Me.Deck22.Location = New System.Drawing.Point(273, 425)
        Me.Deck22.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck22.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck22.Name = "Deck22"
        Me.Deck22.Size = New System.Drawing.Size(78, 109)
        Me.Deck22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck22.TabIndex = 685
        Me.Deck22.TabStop = False
        Me.Deck22.Visible = False
        '
        'Deck23
        '
        Me.Deck23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck23.BackColor = System.Drawing.Color.Transparent
        Me.Deck23.Location = New System.Drawing.Point(269, 425)
        Me.Deck23.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck23.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck23.Name = "Deck23"
        Me.Deck23.Size = New System.Drawing.Size(78, 109)
        Me.Deck23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck23.TabIndex = 684
        Me.Deck23.TabStop = False
        Me.Deck23.Visible = False
        '
        'Deck24
        '
        Me.Deck24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck24.BackColor = System.Drawing.Color.Transparent
        Me.Deck24.Location = New System.Drawing.Point(265, 425)
        Me.Deck24.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck24.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck24.Name = "Deck24"
        Me.Deck24.Size = New System.Drawing.Size(78, 109)
        Me.Deck24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck24.TabIndex = 683
        Me.Deck24.TabStop = False
        Me.Deck24.Visible = False
        '
        'Deck25
        '
        Me.Deck25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck25.BackColor = System.Drawing.Color.Transparent
        Me.Deck25.Location = New System.Drawing.Point(265, 425)
        Me.Deck25.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck25.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck25.Name = "Deck25"
        Me.Deck25.Size = New System.Drawing.Size(78, 109)
        Me.Deck25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck25.TabIndex = 682
        Me.Deck25.TabStop = False
        Me.Deck25.Visible = False
        '
        'Deck26
        '
        Me.Deck26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck26.BackColor = System.Drawing.Color.Transparent
        Me.Deck26.Location = New System.Drawing.Point(261, 425)
        Me.Deck26.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck26.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck26.Name = "Deck26"
        Me.Deck26.Size = New System.Drawing.Size(78, 109)
        Me.Deck26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck26.TabIndex = 681
        Me.Deck26.TabStop = False
        Me.Deck26.Visible = False
        '
        'Deck27
        '
        Me.Deck27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck27.BackColor = System.Drawing.Color.Transparent
        Me.Deck27.Location = New System.Drawing.Point(257, 425)
        Me.Deck27.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck27.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck27.Name = "Deck27"
        Me.Deck27.Size = New System.Drawing.Size(78, 109)
        Me.Deck27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck27.TabIndex = 680
        Me.Deck27.TabStop = False
        Me.Deck27.Visible = False
        '
        'Deck28
        '
        Me.Deck28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck28.BackColor = System.Drawing.Color.Transparent
        Me.Deck28.Location = New System.Drawing.Point(253, 425)
        Me.Deck28.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck28.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck28.Name = "Deck28"
        Me.Deck28.Size = New System.Drawing.Size(78, 109)
        Me.Deck28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck28.TabIndex = 679
        Me.Deck28.TabStop = False
        Me.Deck28.Visible = False
        '
        'Deck29
        '
        Me.Deck29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck29.BackColor = System.Drawing.Color.Transparent
        Me.Deck29.Location = New System.Drawing.Point(249, 425)
        Me.Deck29.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck29.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck29.Name = "Deck29"
        Me.Deck29.Size = New System.Drawing.Size(78, 109)
        Me.Deck29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck29.TabIndex = 678
        Me.Deck29.TabStop = False
        Me.Deck29.Visible = False
        '
        'Deck30
        '
        Me.Deck30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck30.BackColor = System.Drawing.Color.Transparent
        Me.Deck30.Location = New System.Drawing.Point(245, 425)
        Me.Deck30.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck30.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck30.Name = "Deck30"
        Me.Deck30.Size = New System.Drawing.Size(78, 109)
        Me.Deck30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck30.TabIndex = 677
        Me.Deck30.TabStop = False
        Me.Deck30.Visible = False
        '
        'Deck31
        '
        Me.Deck31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck31.BackColor = System.Drawing.Color.Transparent
        Me.Deck31.Location = New System.Drawing.Point(241, 425)
        Me.Deck31.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck31.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck31.Name = "Deck31"
        Me.Deck31.Size = New System.Drawing.Size(78, 109)
        Me.Deck31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck31.TabIndex = 676
        Me.Deck31.TabStop = False
        Me.Deck31.Visible = False
        '
        'Deck32
        '
        Me.Deck32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck32.BackColor = System.Drawing.Color.Transparent
        Me.Deck32.Location = New System.Drawing.Point(237, 425)
        Me.Deck32.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck32.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck32.Name = "Deck32"
        Me.Deck32.Size = New System.Drawing.Size(78, 109)
        Me.Deck32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck32.TabIndex = 675
        Me.Deck32.TabStop = False
        Me.Deck32.Visible = False
        '
        'Deck33
        '
        Me.Deck33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck33.BackColor = System.Drawing.Color.Transparent
        Me.Deck33.Location = New System.Drawing.Point(233, 425)
        Me.Deck33.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck33.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck33.Name = "Deck33"
        Me.Deck33.Size = New System.Drawing.Size(78, 109)
        Me.Deck33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck33.TabIndex = 674
        Me.Deck33.TabStop = False
        Me.Deck33.Visible = False
        '
        'Deck34
        '
        Me.Deck34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck34.BackColor = System.Drawing.Color.Transparent
        Me.Deck34.Location = New System.Drawing.Point(229, 425)
        Me.Deck34.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck34.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck34.Name = "Deck34"
        Me.Deck34.Size = New System.Drawing.Size(78, 109)
        Me.Deck34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck34.TabIndex = 673
        Me.Deck34.TabStop = False
        Me.Deck34.Visible = False
        '
        'Deck35
        '
        Me.Deck35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck35.BackColor = System.Drawing.Color.Transparent
        Me.Deck35.Location = New System.Drawing.Point(225, 425)
        Me.Deck35.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck35.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck35.Name = "Deck35"
        Me.Deck35.Size = New System.Drawing.Size(78, 109)
        Me.Deck35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck35.TabIndex = 672
        Me.Deck35.TabStop = False
        Me.Deck35.Visible = False
        '
        'Deck36
        '
        Me.Deck36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck36.BackColor = System.Drawing.Color.Transparent
        Me.Deck36.Location = New System.Drawing.Point(221, 425)
        Me.Deck36.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck36.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck36.Name = "Deck36"
        Me.Deck36.Size = New System.Drawing.Size(78, 109)
        Me.Deck36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck36.TabIndex = 671
        Me.Deck36.TabStop = False
        Me.Deck36.Visible = False
        '
        'Deck37
        '
        Me.Deck37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck37.BackColor = System.Drawing.Color.Transparent
        Me.Deck37.Location = New System.Drawing.Point(217, 425)
        Me.Deck37.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck37.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck37.Name = "Deck37"
        Me.Deck37.Size = New System.Drawing.Size(78, 109)
        Me.Deck37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck37.TabIndex = 670
        Me.Deck37.TabStop = False
        Me.Deck37.Visible = False
        '
        'Deck38
        '
        Me.Deck38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck38.BackColor = System.Drawing.Color.Transparent
        Me.Deck38.Location = New System.Drawing.Point(213, 425)
        Me.Deck38.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck38.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck38.Name = "Deck38"
        Me.Deck38.Size = New System.Drawing.Size(78, 109)
        Me.Deck38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck38.TabIndex = 669
        Me.Deck38.TabStop = False
        Me.Deck38.Visible = False
        '
        'Deck39
        '
        Me.Deck39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck39.BackColor = System.Drawing.Color.Transparent
        Me.Deck39.Location = New System.Drawing.Point(209, 425)
        Me.Deck39.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck39.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck39.Name = "Deck39"
        Me.Deck39.Size = New System.Drawing.Size(78, 109)
        Me.Deck39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck39.TabIndex = 668
        Me.Deck39.TabStop = False
        Me.Deck39.Visible = False
        '
        'Deck40
        '
        Me.Deck40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck40.BackColor = System.Drawing.Color.Transparent
        Me.Deck40.Location = New System.Drawing.Point(205, 425)
        Me.Deck40.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck40.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck40.Name = "Deck40"
        Me.Deck40.Size = New System.Drawing.Size(78, 109)
        Me.Deck40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck40.TabIndex = 667
        Me.Deck40.TabStop = False
        Me.Deck40.Visible = False
        '
        'Deck41
        '
        Me.Deck41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck41.BackColor = System.Drawing.Color.Transparent
        Me.Deck41.Location = New System.Drawing.Point(201, 425)
        Me.Deck41.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck41.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck41.Name = "Deck41"
        Me.Deck41.Size = New System.Drawing.Size(78, 109)
        Me.Deck41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck41.TabIndex = 666
        Me.Deck41.TabStop = False
        Me.Deck41.Visible = False
        '
        'Deck42
        '
        Me.Deck42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck42.BackColor = System.Drawing.Color.Transparent
        Me.Deck42.Location = New System.Drawing.Point(197, 425)
        Me.Deck42.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck42.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck42.Name = "Deck42"
        Me.Deck42.Size = New System.Drawing.Size(78, 109)
        Me.Deck42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck42.TabIndex = 665
        Me.Deck42.TabStop = False
        Me.Deck42.Visible = False
        '
        'Deck43
        '
        Me.Deck43.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck43.BackColor = System.Drawing.Color.Transparent
        Me.Deck43.Location = New System.Drawing.Point(193, 425)
        Me.Deck43.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck43.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck43.Name = "Deck43"
        Me.Deck43.Size = New System.Drawing.Size(78, 109)
        Me.Deck43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck43.TabIndex = 664
        Me.Deck43.TabStop = False
        Me.Deck43.Visible = False
        '
        'Deck44
        '
        Me.Deck44.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck44.BackColor = System.Drawing.Color.Transparent
        Me.Deck44.Location = New System.Drawing.Point(189, 425)
        Me.Deck44.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck44.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck44.Name = "Deck44"
        Me.Deck44.Size = New System.Drawing.Size(78, 109)
        Me.Deck44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck44.TabIndex = 663
        Me.Deck44.TabStop = False
        Me.Deck44.Visible = False
        '
        'Deck45
        '
        Me.Deck45.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck45.BackColor = System.Drawing.Color.Transparent
        Me.Deck45.Location = New System.Drawing.Point(185, 425)
        Me.Deck45.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck45.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck45.Name = "Deck45"
        Me.Deck45.Size = New System.Drawing.Size(78, 109)
        Me.Deck45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck45.TabIndex = 662
        Me.Deck45.TabStop = False
        Me.Deck45.Visible = False
        '
        'Deck46
        '
        Me.Deck46.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck46.BackColor = System.Drawing.Color.Transparent
        Me.Deck46.Location = New System.Drawing.Point(181, 425)
        Me.Deck46.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck46.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck46.Name = "Deck46"
        Me.Deck46.Size = New System.Drawing.Size(78, 109)
        Me.Deck46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck46.TabIndex = 661
        Me.Deck46.TabStop = False
        Me.Deck46.Visible = False
        '
        'Deck47
        '
        Me.Deck47.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck47.BackColor = System.Drawing.Color.Transparent
        Me.Deck47.Location = New System.Drawing.Point(177, 425)
        Me.Deck47.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck47.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck47.Name = "Deck47"
        Me.Deck47.Size = New System.Drawing.Size(78, 109)
        Me.Deck47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck47.TabIndex = 660
        Me.Deck47.TabStop = False
        Me.Deck47.Visible = False
        '
        'Deck48
        '
        Me.Deck48.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck48.BackColor = System.Drawing.Color.Transparent
        Me.Deck48.Location = New System.Drawing.Point(173, 425)
        Me.Deck48.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck48.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck48.Name = "Deck48"
        Me.Deck48.Size = New System.Drawing.Size(78, 109)
        Me.Deck48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck48.TabIndex = 659
        Me.Deck48.TabStop = False
        Me.Deck48.Visible = False
        '
        'Deck49
        '
        Me.Deck49.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck49.BackColor = System.Drawing.Color.Transparent
        Me.Deck49.Location = New System.Drawing.Point(169, 425)
        Me.Deck49.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck49.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck49.Name = "Deck49"
        Me.Deck49.Size = New System.Drawing.Size(78, 109)
        Me.Deck49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck49.TabIndex = 658
        Me.Deck49.TabStop = False
        Me.Deck49.Visible = False
        '
        'Deck50
        '
        Me.Deck50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck50.BackColor = System.Drawing.Color.Transparent
        Me.Deck50.Location = New System.Drawing.Point(165, 425)
        Me.Deck50.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck50.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck50.Name = "Deck50"
        Me.Deck50.Size = New System.Drawing.Size(78, 109)
        Me.Deck50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck50.TabIndex = 657
        Me.Deck50.TabStop = False
        Me.Deck50.Visible = False
        '
        'Deck51
        '
        Me.Deck51.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck51.BackColor = System.Drawing.Color.Transparent
        Me.Deck51.Location = New System.Drawing.Point(161, 425)
        Me.Deck51.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck51.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck51.Name = "Deck51"
        Me.Deck51.Size = New System.Drawing.Size(78, 109)
        Me.Deck51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck51.TabIndex = 656
        Me.Deck51.TabStop = False
        Me.Deck51.Visible = False
        '
        'Deck52
        '
        Me.Deck52.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Deck52.BackColor = System.Drawing.Color.Transparent
        Me.Deck52.Location = New System.Drawing.Point(157, 425)
        Me.Deck52.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Deck52.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Deck52.Name = "Deck52"
        Me.Deck52.Size = New System.Drawing.Size(78, 109)
        Me.Deck52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck52.TabIndex = 655
        Me.Deck52.TabStop = False
        Me.Deck52.Visible = False
        '
        'UpCard1
        '
        Me.UpCard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard1.BackColor = System.Drawing.Color.Transparent
        Me.UpCard1.Location = New System.Drawing.Point(472, 425)
        Me.UpCard1.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard1.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard1.Name = "UpCard1"
        Me.UpCard1.Size = New System.Drawing.Size(80, 109)
        Me.UpCard1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard1.TabIndex = 707
        Me.UpCard1.TabStop = False
        Me.UpCard1.Visible = False
        '
        'Upcard2
        '
        Me.Upcard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard2.BackColor = System.Drawing.Color.Transparent
        Me.Upcard2.Location = New System.Drawing.Point(476, 425)
        Me.Upcard2.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard2.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard2.Name = "Upcard2"
        Me.Upcard2.Size = New System.Drawing.Size(80, 109)
        Me.Upcard2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard2.TabIndex = 720
        Me.Upcard2.TabStop = False
        Me.Upcard2.Visible = False
        '
        'Upcard3
        '
        Me.Upcard3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard3.BackColor = System.Drawing.Color.Transparent
        Me.Upcard3.Location = New System.Drawing.Point(480, 425)
        Me.Upcard3.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard3.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard3.Name = "Upcard3"
        Me.Upcard3.Size = New System.Drawing.Size(80, 109)
        Me.Upcard3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard3.TabIndex = 719
        Me.Upcard3.TabStop = False
        Me.Upcard3.Visible = False
        '
        'Upcard4
        '
        Me.Upcard4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard4.BackColor = System.Drawing.Color.Transparent
        Me.Upcard4.Location = New System.Drawing.Point(484, 425)
        Me.Upcard4.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard4.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard4.Name = "Upcard4"
        Me.Upcard4.Size = New System.Drawing.Size(80, 109)
        Me.Upcard4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard4.TabIndex = 718
        Me.Upcard4.TabStop = False
        Me.Upcard4.Visible = False
        '
        'Upcard5
        '
        Me.Upcard5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard5.BackColor = System.Drawing.Color.Transparent
        Me.Upcard5.Location = New System.Drawing.Point(488, 425)
        Me.Upcard5.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard5.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard5.Name = "Upcard5"
        Me.Upcard5.Size = New System.Drawing.Size(80, 109)
        Me.Upcard5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard5.TabIndex = 717
        Me.Upcard5.TabStop = False
        Me.Upcard5.Visible = False
        '
        'Upcard6
        '
        Me.Upcard6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard6.BackColor = System.Drawing.Color.Transparent
        Me.Upcard6.Location = New System.Drawing.Point(492, 425)
        Me.Upcard6.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard6.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard6.Name = "Upcard6"
        Me.Upcard6.Size = New System.Drawing.Size(80, 109)
        Me.Upcard6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard6.TabIndex = 716
        Me.Upcard6.TabStop = False
        Me.Upcard6.Visible = False
        '
        'Upcard7
        '
        Me.Upcard7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard7.BackColor = System.Drawing.Color.Transparent
        Me.Upcard7.Location = New System.Drawing.Point(496, 425)
        Me.Upcard7.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard7.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard7.Name = "Upcard7"
        Me.Upcard7.Size = New System.Drawing.Size(80, 109)
        Me.Upcard7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard7.TabIndex = 715
        Me.Upcard7.TabStop = False
        Me.Upcard7.Visible = False
        '
        'Upcard8
        '
        Me.Upcard8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard8.BackColor = System.Drawing.Color.Transparent
        Me.Upcard8.Location = New System.Drawing.Point(500, 425)
        Me.Upcard8.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard8.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard8.Name = "Upcard8"
        Me.Upcard8.Size = New System.Drawing.Size(80, 109)
        Me.Upcard8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard8.TabIndex = 714
        Me.Upcard8.TabStop = False
        Me.Upcard8.Visible = False
        '
        'Upcard9
        '
        Me.Upcard9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard9.BackColor = System.Drawing.Color.Transparent
        Me.Upcard9.Location = New System.Drawing.Point(504, 425)
        Me.Upcard9.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard9.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard9.Name = "Upcard9"
        Me.Upcard9.Size = New System.Drawing.Size(80, 109)
        Me.Upcard9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard9.TabIndex = 713
        Me.Upcard9.TabStop = False
        Me.Upcard9.Visible = False
        '
        'Upcard10
        '
        Me.Upcard10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard10.BackColor = System.Drawing.Color.Transparent
        Me.Upcard10.Location = New System.Drawing.Point(508, 425)
        Me.Upcard10.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard10.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard10.Name = "Upcard10"
        Me.Upcard10.Size = New System.Drawing.Size(80, 109)
        Me.Upcard10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard10.TabIndex = 712
        Me.Upcard10.TabStop = False
        Me.Upcard10.Visible = False
        '
        'Upcard11
        '
        Me.Upcard11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard11.BackColor = System.Drawing.Color.Transparent
        Me.Upcard11.Location = New System.Drawing.Point(512, 425)
        Me.Upcard11.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard11.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard11.Name = "Upcard11"
        Me.Upcard11.Size = New System.Drawing.Size(80, 109)
        Me.Upcard11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard11.TabIndex = 711
        Me.Upcard11.TabStop = False
        Me.Upcard11.Visible = False
        '
        'Upcard12
        '
        Me.Upcard12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard12.BackColor = System.Drawing.Color.Transparent
        Me.Upcard12.Location = New System.Drawing.Point(516, 425)
        Me.Upcard12.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard12.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard12.Name = "Upcard12"
        Me.Upcard12.Size = New System.Drawing.Size(80, 109)
        Me.Upcard12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard12.TabIndex = 710
        Me.Upcard12.TabStop = False
        Me.Upcard12.Visible = False
        '
        'Upcard13
        '
        Me.Upcard13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard13.BackColor = System.Drawing.Color.Transparent
        Me.Upcard13.Location = New System.Drawing.Point(520, 425)
        Me.Upcard13.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard13.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard13.Name = "Upcard13"
        Me.Upcard13.Size = New System.Drawing.Size(80, 109)
        Me.Upcard13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard13.TabIndex = 709
        Me.Upcard13.TabStop = False
        Me.Upcard13.Visible = False
        '
        'Upcard14
        '
        Me.Upcard14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard14.BackColor = System.Drawing.Color.Transparent
        Me.Upcard14.Location = New System.Drawing.Point(524, 425)
        Me.Upcard14.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard14.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard14.Name = "Upcard14"
        Me.Upcard14.Size = New System.Drawing.Size(80, 109)
        Me.Upcard14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard14.TabIndex = 708
        Me.Upcard14.TabStop = False
        Me.Upcard14.Visible = False
        '
        'Upcard15
        '
        Me.Upcard15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard15.BackColor = System.Drawing.Color.Transparent
        Me.Upcard15.Location = New System.Drawing.Point(528, 425)
        Me.Upcard15.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard15.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard15.Name = "Upcard15"
        Me.Upcard15.Size = New System.Drawing.Size(80, 109)
        Me.Upcard15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard15.TabIndex = 721
        Me.Upcard15.TabStop = False
        Me.Upcard15.Visible = False
        '
        'Upcard16
        '
        Me.Upcard16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard16.BackColor = System.Drawing.Color.Transparent
        Me.Upcard16.Location = New System.Drawing.Point(532, 425)
        Me.Upcard16.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard16.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard16.Name = "Upcard16"
        Me.Upcard16.Size = New System.Drawing.Size(80, 109)
        Me.Upcard16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard16.TabIndex = 734
        Me.Upcard16.TabStop = False
        Me.Upcard16.Visible = False
        '
        'Upcard17
        '
        Me.Upcard17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard17.BackColor = System.Drawing.Color.Transparent
        Me.Upcard17.Location = New System.Drawing.Point(536, 425)
        Me.Upcard17.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard17.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard17.Name = "Upcard17"
        Me.Upcard17.Size = New System.Drawing.Size(80, 109)
        Me.Upcard17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard17.TabIndex = 733
        Me.Upcard17.TabStop = False
        Me.Upcard17.Visible = False
        '
        'Upcard18
        '
        Me.Upcard18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard18.BackColor = System.Drawing.Color.Transparent
        Me.Upcard18.Location = New System.Drawing.Point(540, 425)
        Me.Upcard18.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard18.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard18.Name = "Upcard18"
        Me.Upcard18.Size = New System.Drawing.Size(80, 109)
        Me.Upcard18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard18.TabIndex = 732
        Me.Upcard18.TabStop = False
        Me.Upcard18.Visible = False
        '
        'Upcard19
        '
        Me.Upcard19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard19.BackColor = System.Drawing.Color.Transparent
        Me.Upcard19.Location = New System.Drawing.Point(544, 425)
        Me.Upcard19.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard19.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard19.Name = "Upcard19"
        Me.Upcard19.Size = New System.Drawing.Size(80, 109)
        Me.Upcard19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard19.TabIndex = 731
        Me.Upcard19.TabStop = False
        Me.Upcard19.Visible = False
        '
        'Upcard20
        '
        Me.Upcard20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard20.BackColor = System.Drawing.Color.Transparent
        Me.Upcard20.Location = New System.Drawing.Point(548, 425)
        Me.Upcard20.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard20.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard20.Name = "Upcard20"
        Me.Upcard20.Size = New System.Drawing.Size(80, 109)
        Me.Upcard20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard20.TabIndex = 730
        Me.Upcard20.TabStop = False
        Me.Upcard20.Visible = False
        '
        'Upcard21
        '
        Me.Upcard21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard21.BackColor = System.Drawing.Color.Transparent
        Me.Upcard21.Location = New System.Drawing.Point(552, 425)
        Me.Upcard21.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard21.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard21.Name = "Upcard21"
        Me.Upcard21.Size = New System.Drawing.Size(80, 109)
        Me.Upcard21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard21.TabIndex = 729
        Me.Upcard21.TabStop = False
        Me.Upcard21.Visible = False
        '
        'Upcard22
        '
        Me.Upcard22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard22.BackColor = System.Drawing.Color.Transparent
        Me.Upcard22.Location = New System.Drawing.Point(556, 425)
        Me.Upcard22.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard22.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard22.Name = "Upcard22"
        Me.Upcard22.Size = New System.Drawing.Size(80, 109)
        Me.Upcard22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard22.TabIndex = 728
        Me.Upcard22.TabStop = False
        Me.Upcard22.Visible = False
        '
        'Upcard23
        '
        Me.Upcard23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard23.BackColor = System.Drawing.Color.Transparent
        Me.Upcard23.Location = New System.Drawing.Point(560, 425)
        Me.Upcard23.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard23.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard23.Name = "Upcard23"
        Me.Upcard23.Size = New System.Drawing.Size(80, 109)
        Me.Upcard23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard23.TabIndex = 727
        Me.Upcard23.TabStop = False
        Me.Upcard23.Visible = False
        '
        'Upcard24
        '
        Me.Upcard24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard24.BackColor = System.Drawing.Color.Transparent
        Me.Upcard24.Location = New System.Drawing.Point(564, 425)
        Me.Upcard24.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard24.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard24.Name = "Upcard24"
        Me.Upcard24.Size = New System.Drawing.Size(80, 109)
        Me.Upcard24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard24.TabIndex = 726
        Me.Upcard24.TabStop = False
        Me.Upcard24.Visible = False
        '
        'Upcard25
        '
        Me.Upcard25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard25.BackColor = System.Drawing.Color.Transparent
        Me.Upcard25.Location = New System.Drawing.Point(568, 425)
        Me.Upcard25.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard25.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard25.Name = "Upcard25"
        Me.Upcard25.Size = New System.Drawing.Size(80, 109)
        Me.Upcard25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard25.TabIndex = 725
        Me.Upcard25.TabStop = False
        Me.Upcard25.Visible = False
        '
        'Upcard26
        '
        Me.Upcard26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard26.BackColor = System.Drawing.Color.Transparent
        Me.Upcard26.Location = New System.Drawing.Point(572, 425)
        Me.Upcard26.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard26.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard26.Name = "Upcard26"
        Me.Upcard26.Size = New System.Drawing.Size(80, 109)
        Me.Upcard26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard26.TabIndex = 724
        Me.Upcard26.TabStop = False
        Me.Upcard26.Visible = False
        '
        'Upcard28
        '
        Me.Upcard28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard28.BackColor = System.Drawing.Color.Transparent
        Me.Upcard28.Location = New System.Drawing.Point(580, 425)
        Me.Upcard28.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard28.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard28.Name = "Upcard28"
        Me.Upcard28.Size = New System.Drawing.Size(80, 109)
        Me.Upcard28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard28.TabIndex = 723
        Me.Upcard28.TabStop = False
        Me.Upcard28.Visible = False
        '
        'Upcard27
        '
        Me.Upcard27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Upcard27.BackColor = System.Drawing.Color.Transparent
        Me.Upcard27.Location = New System.Drawing.Point(576, 425)
        Me.Upcard27.MaximumSize = New System.Drawing.Size(110, 150)
        Me.Upcard27.MinimumSize = New System.Drawing.Size(78, 109)
        Me.Upcard27.Name = "Upcard27"
        Me.Upcard27.Size = New System.Drawing.Size(80, 109)
        Me.Upcard27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Upcard27.TabIndex = 722
        Me.Upcard27.TabStop = False
        Me.Upcard27.Visible = False
        '
        'UpCard29
        '
        Me.UpCard29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpCard29.BackColor = System.Drawing.Color.Transparent
        Me.UpCard29.Location = New System.Drawing.Point(584, 425)
        Me.UpCard29.MaximumSize = New System.Drawing.Size(110, 150)
        Me.UpCard29.MinimumSize = New System.Drawing.Size(78, 109)
        Me.UpCard29.Name = "UpCard29"
        Me.UpCard29.Size = New System.Drawing.Size(80, 109)
        Me.UpCard29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpCard29.TabIndex = 735
        Me.UpCard29.TabStop = False
        Me.UpCard29.Visible = False
        '
        'tmrLogoTimer
        '
        Me.tmrLogoTimer.Enabled = True
        Me.tmrLogoTimer.Interval = 50
        '
        'tmrGameTimer
        '
        Me.tmrGameTimer.Interval = 500
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'StatusBar
        '
        Me.StatusBar.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusMakeBonus, Me.statusCardTotald, Me.statusTimerInfo})
        Me.StatusBar.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(792, 22)
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 737
        Me.StatusBar.Text = "statusTimerInfo"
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
        'statusTimerInfo
        '
        Me.statusTimerInfo.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.statusTimerInfo.Name = "statusTimerInfo"
        Me.statusTimerInfo.Size = New System.Drawing.Size(573, 17)
        Me.statusTimerInfo.Spring = True
        Me.statusTimerInfo.Text = "statusTimerInfo"
        Me.statusTimerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrScoreMessageTimer
        '
        Me.tmrScoreMessageTimer.Interval = 500
        '
        'tmrSmileyTimer
        '
        Me.tmrSmileyTimer.Interval = 500
        '
        'tmrStartBlinkTimer
        '
        Me.tmrStartBlinkTimer.Interval = 5000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameToolStripMenuItem1, Me.GameToolStripMenuItem, Me.HighScoresToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 736
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GameToolStripMenuItem1
        '
        Me.GameToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlay, Me.mnuPause, Me.ToolStripSeparator2, Me.mnuSaveFile, Me.mnuOpenFile, Me.ToolStripSeparator5, Me.mnuExit})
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
        Me.GameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeck, Me.mnuPlaySounds, Me.ToolStripSeparator4, Me.mnuGameOptions, Me.mnuShowBackgroundImage})
        Me.GameToolStripMenuItem.Name = "GameToolStripMenuItem"
        Me.GameToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.GameToolStripMenuItem.Text = "&Options"
        '
        'mnuDeck
        '
        Me.mnuDeck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAstronaut, Me.mnuBlueCheckers, Me.mnuIsland, Me.mnuGoldenRod, Me.mnuFrog, Me.mnuMagenta, Me.mnuClouds, Me.mnuRose, Me.mnuSandDune, Me.mnuCar, Me.mnuFish, Me.mnuTurquoise})
        Me.mnuDeck.Name = "mnuDeck"
        Me.mnuDeck.Size = New System.Drawing.Size(206, 22)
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
        'mnuGoldenRod
        '
        Me.mnuGoldenRod.Name = "mnuGoldenRod"
        Me.mnuGoldenRod.Size = New System.Drawing.Size(195, 22)
        Me.mnuGoldenRod.Text = "Phydeaux's Dog House"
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
        Me.mnuPlaySounds.Size = New System.Drawing.Size(206, 22)
        Me.mnuPlaySounds.Text = "&Play Sounds"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(203, 6)
        '
        'mnuGameOptions
        '
        Me.mnuGameOptions.Name = "mnuGameOptions"
        Me.mnuGameOptions.Size = New System.Drawing.Size(206, 22)
        Me.mnuGameOptions.Text = "&Game Options..."
        '
        'mnuShowBackgroundImage
        '
        Me.mnuShowBackgroundImage.Name = "mnuShowBackgroundImage"
        Me.mnuShowBackgroundImage.Size = New System.Drawing.Size(206, 22)
        Me.mnuShowBackgroundImage.Text = "&Show background image"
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
        'lblTip
        '
        Me.lblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTip.Location = New System.Drawing.Point(67, 511)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(618, 20)
        Me.lblTip.TabIndex = 1023
        Me.lblTip.Text = "lblTip"
        '
        'lblGameTip
        '
        Me.lblGameTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGameTip.BackColor = System.Drawing.Color.Transparent
        Me.lblGameTip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGameTip.Location = New System.Drawing.Point(10, 511)
        Me.lblGameTip.Name = "lblGameTip"
        Me.lblGameTip.Size = New System.Drawing.Size(51, 20)
        Me.lblGameTip.TabIndex = 1022
        Me.lblGameTip.Text = "lblGameTip"
        Me.lblGameTip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picBackGroundImage
        '
        Me.picBackGroundImage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBackGroundImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBackGroundImage.Image = My.Resources.Resources.Background
        Me.picBackGroundImage.Location = New System.Drawing.Point(113, 83)
        Me.picBackGroundImage.Name = "picBackGroundImage"
        Me.picBackGroundImage.Size = New System.Drawing.Size(567, 297)
        Me.picBackGroundImage.TabIndex = 1024
        Me.picBackGroundImage.TabStop = False
        Me.picBackGroundImage.Visible = False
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
        Me.Deck0.TabIndex = 1025
        Me.Deck0.TabStop = False
        Me.Deck0.Visible = False
        '
        'frmPickAPair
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
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.UpCard1)
        Me.Controls.Add(Me.Upcard2)
        Me.Controls.Add(Me.Upcard3)
        Me.Controls.Add(Me.Upcard4)
        Me.Controls.Add(Me.Upcard5)
        Me.Controls.Add(Me.Upcard6)
        Me.Controls.Add(Me.Upcard7)
        Me.Controls.Add(Me.Upcard8)
        Me.Controls.Add(Me.Upcard9)
        Me.Controls.Add(Me.Upcard10)
        Me.Controls.Add(Me.Upcard11)
        Me.Controls.Add(Me.Upcard12)
        Me.Controls.Add(Me.Upcard13)
        Me.Controls.Add(Me.Upcard14)
        Me.Controls.Add(Me.Upcard15)
        Me.Controls.Add(Me.Upcard16)
        Me.Controls.Add(Me.Upcard17)
        Me.Controls.Add(Me.Upcard18)
        Me.Controls.Add(Me.Upcard19)
        Me.Controls.Add(Me.Upcard20)
        Me.Controls.Add(Me.Upcard21)
        Me.Controls.Add(Me.Upcard22)
        Me.Controls.Add(Me.Upcard23)
        Me.Controls.Add(Me.Upcard24)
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
        Me.Controls.Add(Me.FieldCard23)
        Me.Controls.Add(Me.FieldCard19)
        Me.Controls.Add(Me.FieldCard20)
        Me.Controls.Add(Me.FieldCard21)
        Me.Controls.Add(Me.FieldCard22)
        Me.Controls.Add(Me.FieldCard18)
        Me.Controls.Add(Me.FieldCard16)
        Me.Controls.Add(Me.FieldCard15)
        Me.Controls.Add(Me.FieldCard17)
        Me.Controls.Add(Me.FieldCard14)
        Me.Controls.Add(Me.FieldCard10)
        Me.Controls.Add(Me.FieldCard11)
        Me.Controls.Add(Me.FieldCard12)
        Me.Controls.Add(Me.FieldCard13)
        Me.Controls.Add(Me.FieldCard9)
        Me.Controls.Add(Me.FieldCard7)
        Me.Controls.Add(Me.FieldCard6)
        Me.Controls.Add(Me.FieldCard8)
        Me.Controls.Add(Me.FieldCard5)
        Me.Controls.Add(Me.FieldCard4)
        Me.Controls.Add(Me.FieldCard3)
        Me.Controls.Add(Me.FieldCard2)
        Me.Controls.Add(Me.FieldCard1)
        Me.Controls.Add(Me.lblRuns)
        Me.Controls.Add(Me.lblPairs)
        Me.Controls.Add(Me.lblScoreMessage)
        Me.Controls.Add(Me.cmdTakeScore)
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
        Me.Controls.Add(Me.lblTimeRemaining)
        Me.Controls.Add(Me.lblZalbeVanPresents)
        Me.Controls.Add(Me.lblPartOf)
        Me.Controls.Add(Me.lblGameName)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.Upcard25)
        Me.Controls.Add(Me.Upcard26)
        Me.Controls.Add(Me.Upcard27)
        Me.Controls.Add(Me.Upcard28)
        Me.Controls.Add(Me.UpCard29)
        Me.Controls.Add(Me.picBackGroundImage)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(830, 640)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmPickAPair"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPickAPair"
        CType(Me.FieldCard10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplashScreen1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecorative1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard20, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard21, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldCard17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck20, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck21, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck24, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck25, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck26, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck27, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck28, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck29, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck30, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck31, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck32, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck33, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck34, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck35, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck36, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck37, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck38, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck39, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck40, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck41, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck42, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck43, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck44, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck45, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck46, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck47, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck48, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck49, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck50, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck51, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck52, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard20, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard21, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard24, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard25, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard26, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard28, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Upcard27, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpCard29, ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBackGroundImage, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck0, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
