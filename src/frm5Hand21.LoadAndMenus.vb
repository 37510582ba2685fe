Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load reads the saved settings and high scores into the form's shared fields, builds the deck
    ''' and prepares the drop targets. It then sets the trial or registered labels and shows the
    ''' splash screen. Last, it shows the custom-options warning when the options differ from the
    ''' defaults. Any exception is written to the log and not rethrown, so the form still opens, but
    ''' the steps after the one that failed are skipped.
    ''' </summary>
    Private Sub frm5Hand21_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Try

            Me.Text = "5 Hand 21"
            Me.Icon = My.Resources.Phydeaux
            ' The wait cursor covers the settings reads, the splash screen and the optional
            ' warning dialog, and is set back to default at the end of the Try block or in the Catch.
            Me.Cursor = Cursors.WaitCursor

            ' Flushing right after writing puts the entry in the log file even if a later step
            ' throws.
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            ' Button captions come from the resources and not from the designer, so they follow
            ' whichever resource set is active.
            cmdHit1.Text = My.Resources.strHitCMD
            cmdHit2.Text = My.Resources.strHitCMD
            cmdHit3.Text = My.Resources.strHitCMD
            cmdHit4.Text = My.Resources.strHitCMD
            cmdHit5.Text = My.Resources.strHitCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD

            ' This fills the shared HighScores table for this game. The second argument is the
            ' same default entry string that the clear and view handlers pass, so all three agree
            ' on what a fresh table holds.
            Functions_Library.LoadHighScores("5 Hand 21", "ZalbeVan, 4/3/2016, 100")
            ' Score(0) is read as the top score once loading is done. The "#,###,###" pattern
            ' groups thousands, so 12500 shows as "12,500"; with only # placeholders, a score of 0
            ' formats as no digits at all.
            Me.lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' GetSetting returns the value stored under this application and section in the
            ' current user's VB program settings, or the default given here (1) when nothing has
            ' been saved yet.
            intPlayCount = GetSetting("ZalbeVan's Game Suite", "Stats", "5 Hand 21 Playcount", 1)

            ' The deck must exist before Pause runs, because Pause draws both
            ' GameDeck.CurrentDesignImage and GameDeck.GetACardImage.
            GameDeck.CreateDeck(False)

            ' The saved sound preference sets both the menu check mark and the global flag, so the
            ' two start out equal.
            mnuPlaySounds.Checked = GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", True)
            g_bPlaySounds = mnuPlaySounds.Checked

            ' These restore the saved window size, falling back to 808 by 604 pixels the first
            ' time.
            Me.Width = GetSetting("ZalbeVan's Game Suite", "Window Size", "5 Hand 21 Width", 808)
            Me.Height = GetSetting("ZalbeVan's Game Suite", "Window Size", "5 Hand 21 Height", 604)
            ' These option values are read once here. mnuRules_Click builds its text from these
            ' same fields, so the rules dialog always states the values loaded here.
            intTimeLimit = GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Time Limit", intDefaultTimeLimit)
            dScoreforBonus = GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Score For Bonus", lDefaultBonusRoundScore)
            intCardPassLimit = GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Card Pass Limit", 1)
            intTimeBonusHigh = GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Time Bonus Max", intDefaultTimeBonusHigh)
            intTimeBonusLow = GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Time Bonus Min", intDefaultTimeBonusLow)
            ' The bar's maximum equals the time limit, so one full bar spans one round, which the
            ' rules text gives as intTimeLimit seconds.
            Me.TimerBar.Maximum = intTimeLimit

            ' No game is running at load, so the menu handlers below neither pause nor resume
            ' until a game starts.
            g_bPlayingAGame = False
            ' The 25 picture boxes form five columns (1 to 5) of five slots (a to e), and every
            ' one must accept drops for cards to be dragged onto it.
            Me.Stack1a.AllowDrop = True
            Me.Stack1b.AllowDrop = True
            Me.Stack1c.AllowDrop = True
            Me.Stack1d.AllowDrop = True
            Me.Stack1e.AllowDrop = True
            Me.Stack2a.AllowDrop = True
            Me.Stack2b.AllowDrop = True
            Me.Stack2c.AllowDrop = True
            Me.Stack2d.AllowDrop = True
            Me.Stack2e.AllowDrop = True
            Me.Stack3a.AllowDrop = True
            Me.Stack3b.AllowDrop = True
            Me.Stack3c.AllowDrop = True
            Me.Stack3d.AllowDrop = True
            Me.Stack3e.AllowDrop = True
            Me.Stack4a.AllowDrop = True
            Me.Stack4b.AllowDrop = True
            Me.Stack4c.AllowDrop = True
            Me.Stack4d.AllowDrop = True
            Me.Stack4e.AllowDrop = True
            Me.Stack5a.AllowDrop = True
            Me.Stack5b.AllowDrop = True
            Me.Stack5c.AllowDrop = True
            Me.Stack5d.AllowDrop = True
            Me.Stack5e.AllowDrop = True

            ' Drag, saved-game and replay state start cleared, so the first game is not treated as
            ' a replay.
            bMouseIsDown = False
            bOpenedSavedGame = False
            bReplay = False

            ' Each seed is a value from 0 down to just above -1. In VB, calling Rnd with a
            ' negative argument re-seeds the generator from that value. Storing the seeds lets
            ' Pause call Rnd(dRnd1Seed) later and restart the same random sequence.
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            dRnd4Seed = -Rnd()

            ' The tip position is restored so that tips carry on from where the last session
            ' stopped, starting at 1 the first time.
            intTipNumber = GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Tips", "Tip Number", 1)
            Me.picDecorative1.Image = My.Resources.PhydeauxWithOutCards

            Me.statusMakeBonus.Text = My.Resources.strWelcomeTo & " 5 Hand 21"

            Me.statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix

            Me.statusTimerInfo.Text = ""
            ' This ticks the menu item of the saved card-back design. A value outside 1 to 12
            ' leaves every design item unticked.
            Select Case g_intDeckType
                Case 10
                    mnuAstronaut.Checked = True
                Case 7
                    mnuBlueCheckers.Checked = True
                Case 12
                    mnuCar.Checked = True
                Case 1
                    mnuClouds.Checked = True
                Case 3
                    mnuFish.Checked = True
                Case 4
                    mnuFrog.Checked = True
                Case 11
                    mnuGoldenRod.Checked = True
                Case 6
                    mnuIsland.Checked = True
                Case 8
                    mnuMagenta.Checked = True
                Case 5
                    mnuRose.Checked = True
                Case 9
                    mnuSandDune.Checked = True
                Case 2
                    mnuTurquoise.Checked = True
            End Select

            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            ' The version text is built the same way here and in mnuRegistration_Click, so
            ' changing it means editing both places.
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"
            lblCardTotal.Text = My.Resources.strCardTotal
            lblCardValue.Text = My.Resources.strPointValue
            ' At load no time has been used, so the time-bonus label shows the starting (highest)
            ' bonus.
            lblTimeBonus.Text = My.Resources.strTimeBonus & vbCrLf & intTimeBonusHigh.ToString

            ' A registered user loses the registration menu item. An unregistered user past the
            ' play-count check gets the Play button and menu disabled, so no game can start until
            ' mnuRegistration_Click turns them back on.
            If g_bRegisteredUser Then
                lblGameName.Text = "5 Hand 21"
                mnuRegistration.Visible = False        'Remove registration menu item if registered version
            Else
                If GetPlayCountOfAllGames() > intDefaultTimeLimit Then
                    lblGameName.Text = "5 Hand 21 - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    Me.cmdPlay.Enabled = False
                    Me.mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "5 Hand 21 - " & My.Resources.strTrialEdition
                End If
            End If

            lblGameTip.Text = My.Resources.strTip           'Labels can not be bound to a resource, so insert the text here

            ' ReDim clears each logo array and sizes it to LogoNumber + 1 elements. With
            ' LogoNumber = 5, the indexes run from 0 to 5.
            With objSplashScreenObject                      'Set these controls for the Logos property - could not set the length in the designer for this property
                .LogoNumber = 5
                ReDim .LogoLeft(.LogoNumber)
                ReDim .LogoMoveLeft(.LogoNumber)
                ReDim .LogoMoveUp(.LogoNumber)
                ReDim .LogoTop(.LogoNumber)
                ReDim .LogoXDiff(.LogoNumber)
                ReDim .LogoYDiff(.LogoNumber)
            End With

            ShowSplashScreen(True)                         'Can't move the code to show in the Shown() event as it causes the  game dialog to flash

            'This needs to be done last in the Load event - don't quite understand why, but this prevents the main
            '  form from showing as a blank white form.
            If CheckForDefaultSettings() = False Then      'Don't show standard warning if default options are selected.
                ' The warning appears only when the options are not the defaults and the stored
                ' flag is still True. It is modal, so Load waits for it. Ticking the do-not-show
                ' box saves False, which skips the dialog on later loads.
                If GetSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring On", True) = True Then
                    Dim objfrmOptions As New frmCustomizedOptions
                    objfrmOptions.lbInfo.Text = My.Resources.strWarningCustomOptions
                    objfrmOptions.ShowDialog()
                    If objfrmOptions.chkDoNotShow.Checked = True Then SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Warnings", "Custom Scoring On", False)
                    objfrmOptions.Dispose()
                End If
            End If

            ' Any new step that must run under the wait cursor belongs above this line.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The method name is added to the message so the log shows which handler failed. The
            ' exception is not rethrown.
            oLogWriter.WriteLine("Error in frm5Hand21_Load: " & ex.Message)
            oLogWriter.Flush()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Every dialog handler below uses the same pattern. A running, unpaused game is paused through
    ''' cmdPause_Click before the modal dialog opens, and it is resumed afterwards only if it was
    ''' unpaused beforehand. If the game was running, it is paused and then resumed. If the player
    ''' had already paused it, it is left paused.
    ''' </summary>
    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click

        Dim objAboutBox As New frmAboutBox
        ' The pause state must be captured before cmdPause_Click runs, because that call sets
        ' bGamePaused to True.
        Dim bHoldPause As Boolean = bGamePaused

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            objAboutBox.GameName = "5 Hand 21"
            objAboutBox.PlayCount = intPlayCount
            objAboutBox.ShowDialog()
            If g_bPlayingAGame And Not bHoldPause Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuAbout_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            objAboutBox.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Registration uses the same pause and resume pattern. If the dialog leaves the user
    ''' registered, this handler re-enables the play controls that Load may have disabled for an
    ''' expired trial. It also puts back the game name and version labels.
    ''' </summary>
    Private Sub mnuRegistration_Click(sender As Object, e As EventArgs) Handles mnuRegistration.Click

        Dim bHoldPause As Boolean = bGamePaused
        Dim objRegistrationDialog As New frmRegistration

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            objRegistrationDialog.ShowDialog()
            If g_bPlayingAGame And Not bHoldPause Then
                cmdPause_Click(sender, e)
            End If
            ' This checks the global flag after the dialog closes, because the dialog is the only
            ' step in this handler that can change it.
            If g_bRegisteredUser = True Then
                Me.cmdPlay.Enabled = True
                Me.mnuPlay.Enabled = True
                Me.lblGameName.Text = "5 Hand 21"
                Me.lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Clearing resets this game's table to the default entry. The label is then rebuilt from the
    ''' new Score(0).
    ''' </summary>
    Private Sub mnuClearHighScores_Click(sender As Object, e As EventArgs) Handles mnuClearHighScores.Click

        Dim bHoldPause As Boolean = bGamePaused
        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            Functions_Library.ClearHighScores("5 Hand 21", "ZalbeVan, 4/3/2016, 100")
            Me.lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            ' Refresh repaints the label at once, while the game is still paused and before any
            ' resume.
            Me.lblHighScore.Refresh()
            If g_bPlayingAGame And Not bHoldPause Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' The dialog gets the same game name and default entry that Load and the clear handler use, so
    ''' it shows the same table.
    ''' </summary>
    Private Sub mnuViewHighScores_Click(sender As Object, e As EventArgs) Handles mnuViewHighScores.Click

        Dim bHoldPause As Boolean = bGamePaused
        Dim objHighScoreDialog As New frmHighScores

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            objHighScoreDialog.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            objHighScoreDialog.CurrentGameName = "5 Hand 21"
            objHighScoreDialog.ShowDialog()
            If g_bPlayingAGame And Not bHoldPause Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' This pauses a running game and opens the high-score web page. There is no resume step
    ''' afterwards, so the game stays paused until the player resumes it.
    ''' </summary>
    Private Sub mnuVisitTheHighScoreWebSite_Click(sender As Object, e As EventArgs) Handles mnuVisitTheHighScoreWebSite.Click

        Dim bHoldPause As Boolean = bGamePaused

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            OpenWebAddress("http://highscores.example/High%20Scores.htm")
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' The Pause button and the Pause menu item both route here. Which action follows depends only
    ''' on the button's caption, which Pause reads.
    ''' </summary>
    Private Sub cmdPause_Click(sender As Object, e As EventArgs) Handles cmdPause.Click, mnuPause.Click

        Call Pause(sender, e)

    End Sub

    ''' <summary>
    ''' The rules text is built at click time from the loaded option fields. For example, with
    ''' intTimeLimit = 60 the text reads "each lasting 60 seconds", and the bonus threshold appears
    ''' with thousands separators.
    ''' </summary>
    Private Sub mnuRules_Click(sender As Object, e As EventArgs) Handles mnuRules.Click

        Dim bHoldPause As Boolean = bGamePaused
        Dim objRulesDialog As New frmRules

        Try
            If g_bPlayingAGame And Not bGamePaused Then
                cmdPause_Click(sender, e)
            End If
            objRulesDialog.GameName = "5 Hand 21"
            objRulesDialog.GameRules = "As with most games, the object of 5 Hand 21 is to attain the highest number of " &
                "points possible. The game consists of three rounds, each lasting " & intTimeLimit.ToString & " seconds. If you earn more than " &
                Format(dScoreforBonus, "#,###,###") & " points in these rounds you are awarded an additional bonus round." & vbCrLf & vbCrLf &
                "You earn points by creating 5 columns of cards to a maximum of 5 cards per column. As in standard black jack, each card is worth " &
                "it's face value (face cards are 10 points each, Aces are worth 1 or 11 points). If any column exceeds 21 points (ie: busted), the round " &
                "is automatically ended and no points are awarded. Once you achieve a total of 97 points or greater (total of all 5 columns without busting) " &
                "you begin to earn points towards the current round." & vbCrLf & vbCrLf &
                "The number of points you earn in a round is equal to your Card Total Value multiplied by the Time Bonus. Your Card Total Value " &
                "is determined by the total of all five columns. If the total of all five columns is less than 97, your Card Total Value is 0. " &
                "A column total of 97 is worth 50 points, 98 is worth 100 and so on up to a maximum of 105 which is worth 1000 points. There is " &
                "a table located on the right side of the 5 Hand 21 window which describes the Card Total Value earned for a given card column total." & vbCrLf & vbCrLf &
                "The Time Bonus begins at " & Format(intTimeBonusHigh, "#,###,###") & " and decreases with each second used in the round. " &
                "When time expires the Time Bonus is worth " & intTimeBonusLow.ToString & "." & vbCrLf & vbCrLf &
                "You are allowed to pass " & intCardPassLimit.ToString & " card(s) per round." & vbCrLf & vbCrLf &
                "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite " &
                "upgrades for life. See the 'Registration...' command under the 'Help' menu for more information " &
                "(this menu item does not appear in the registered version)." & vbCrLf & vbCrLf &
                "Good luck and have fun!" & vbCrLf & vbCrLf
            ' The dialog is modal, so the resume check below runs only after the player closes the
            ' rules.
            objRulesDialog.ShowDialog()
            If g_bPlayingAGame And Not bHoldPause Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub


    'This function performs three tasks; 1) when a game is in progress with the timer running calling this function pauses the game; 2) when
    '  the game is paused, calling this function resumes the game; 3) when a game is not-in-progress, calling this function replays the
    '  current game.
    'The sender and e parameters relate to the originating event calling this function. The operation of the function in handling
    '  these events is identical.
    Private Sub Pause(sender As Object, e As EventArgs)

        ' The button caption acts as the state. The Pause caption means a game is running, so this
        ' pauses it. The Resume caption means a game is paused, so this resumes it. Any other
        ' caption means no game is in progress, so this replays the game. Changing those resource
        ' strings, or setting cmdPause.Text anywhere else, changes which branch runs.
        Try

            If cmdPause.Text = My.Resources.strPauseCMD Then
                ' The timer is stopped first, so no tick can run while the controls are being
                ' switched to the paused state.
                tmrGameTimer.Enabled = False
                bGamePaused = True
                lblMessage.Text = My.Resources.strGamePaused
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                ' Every play button is disabled, so no card can be taken, hit or passed while the
                ' clock is stopped.
                cmdTakeScore.Enabled = False
                cmdExit.Text = My.Resources.strExitCMD
                cmdHit1.Enabled = False
                cmdHit2.Enabled = False
                cmdHit3.Enabled = False
                cmdHit4.Enabled = False
                cmdHit5.Enabled = False
                cmdPass.Enabled = False
                lblMessage.Visible = True
                ' While paused, the deck is hidden and every slot shows the card back, so the
                ' player cannot study the cards without the clock running. The first slot of each
                ' column is covered only when its Tag is not empty, that is, when it holds a card.
                ShowDeckCards(False)
                If Stack1a.Tag <> "" Then Stack1a.Image = GameDeck.CurrentDesignImage
                Stack1b.Image = GameDeck.CurrentDesignImage
                Stack1c.Image = GameDeck.CurrentDesignImage
                Stack1d.Image = GameDeck.CurrentDesignImage
                Stack1e.Image = GameDeck.CurrentDesignImage
                If Stack2a.Tag <> "" Then Stack2a.Image = GameDeck.CurrentDesignImage
                Stack2b.Image = GameDeck.CurrentDesignImage
                Stack2c.Image = GameDeck.CurrentDesignImage
                Stack2d.Image = GameDeck.CurrentDesignImage
                Stack2e.Image = GameDeck.CurrentDesignImage
                If Stack3a.Tag <> "" Then Stack3a.Image = GameDeck.CurrentDesignImage
                Stack3b.Image = GameDeck.CurrentDesignImage
                Stack3c.Image = GameDeck.CurrentDesignImage
                Stack3d.Image = GameDeck.CurrentDesignImage
                Stack3e.Image = GameDeck.CurrentDesignImage
                If Stack4a.Tag <> "" Then Stack4a.Image = GameDeck.CurrentDesignImage
                Stack4b.Image = GameDeck.CurrentDesignImage
                Stack4c.Image = GameDeck.CurrentDesignImage
                Stack4d.Image = GameDeck.CurrentDesignImage
                Stack4e.Image = GameDeck.CurrentDesignImage
                If Stack5a.Tag <> "" Then Stack5a.Image = GameDeck.CurrentDesignImage
                Stack5b.Image = GameDeck.CurrentDesignImage
                Stack5c.Image = GameDeck.CurrentDesignImage
                Stack5d.Image = GameDeck.CurrentDesignImage
                Stack5e.Image = GameDeck.CurrentDesignImage
            ElseIf cmdPause.Text = My.Resources.strResumeCMD Then
                ' Resuming restores the captions and buttons before any image is redrawn.
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                cmdTakeScore.Enabled = True
                cmdHit1.Enabled = cmdHit1.Text <> My.Resources.strLocked
                cmdHit2.Enabled = cmdHit2.Text <> My.Resources.strLocked
                cmdHit3.Enabled = cmdHit3.Text <> My.Resources.strLocked
                cmdHit4.Enabled = cmdHit4.Text <> My.Resources.strLocked
                cmdHit5.Enabled = cmdHit5.Text <> My.Resources.strLocked
                cmdPass.Enabled = intPassedCardCount < intCardPassLimit
                bGamePaused = False
                lblMessage.Visible = False
                ' Each card face is rebuilt from the slot's Tag through GetACardImage. The Tag,
                ' not the displayed image, holds which card is in each slot.
                ShowPartialDeckCards()
                If Stack1a.Tag <> "" Then Stack1a.Image = GameDeck.GetACardImage(Stack1a.Tag)
                Stack1b.Image = GameDeck.GetACardImage(Stack1b.Tag)
                Stack1c.Image = GameDeck.GetACardImage(Stack1c.Tag)
                Stack1d.Image = GameDeck.GetACardImage(Stack1d.Tag)
                Stack1e.Image = GameDeck.GetACardImage(Stack1e.Tag)
                If Stack2a.Tag <> "" Then Stack2a.Image = GameDeck.GetACardImage(Stack2a.Tag)
                Stack2b.Image = GameDeck.GetACardImage(Stack2b.Tag)
                Stack2c.Image = GameDeck.GetACardImage(Stack2c.Tag)
                Stack2d.Image = GameDeck.GetACardImage(Stack2d.Tag)
                Stack2e.Image = GameDeck.GetACardImage(Stack2e.Tag)
                If Stack3a.Tag <> "" Then Stack3a.Image = GameDeck.GetACardImage(Stack3a.Tag)
                Stack3b.Image = GameDeck.GetACardImage(Stack3b.Tag)
                Stack3c.Image = GameDeck.GetACardImage(Stack3c.Tag)
                Stack3d.Image = GameDeck.GetACardImage(Stack3d.Tag)
                Stack3e.Image = GameDeck.GetACardImage(Stack3e.Tag)
                If Stack4a.Tag <> "" Then Stack4a.Image = GameDeck.GetACardImage(Stack4a.Tag)
                Stack4b.Image = GameDeck.GetACardImage(Stack4b.Tag)
                Stack4c.Image = GameDeck.GetACardImage(Stack4c.Tag)
                Stack4d.Image = GameDeck.GetACardImage(Stack4d.Tag)
                Stack4e.Image = GameDeck.GetACardImage(Stack4e.Tag)
                If Stack5a.Tag <> "" Then Stack5a.Image = GameDeck.GetACardImage(Stack5a.Tag)
                Stack5b.Image = GameDeck.GetACardImage(Stack5b.Tag)
                Stack5c.Image = GameDeck.GetACardImage(Stack5c.Tag)
                Stack5d.Image = GameDeck.GetACardImage(Stack5d.Tag)
                Stack5e.Image = GameDeck.GetACardImage(Stack5e.Tag)
                ' The timer is restarted last, so time counts again only after every card is
                ' visible and every button is enabled.
                tmrGameTimer.Enabled = True
            Else            'Calling this function when not playing a game restarts current game
                ' Replay sets bReplay and then re-seeds the generator with the first seed stored
                ' at load. The Rnd calls after this one therefore repeat the sequence that
                ' followed the earlier re-seeding with that seed, before PlayGame starts the game.
                bReplay = True
                Rnd(dRnd1Seed)
                Call PlayGame(sender, e)
            End If

        Catch ex As Exception
            ' A failure in any branch is logged and swallowed. A branch that throws part way
            ' leaves the controls half switched.
            oLogWriter.WriteLine("Error in Pause: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

End Class
