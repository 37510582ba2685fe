Option Explicit On
Imports System.IO.FileStream
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic.Interaction
Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the visible side of the card game: a splash screen with randomly drifting card logos
    ''' and rotating tips, a pause mode that hides the field cards behind the deck's back design,
    ''' and the scoring sequence that ends each round. TakeScore adds the completion, card, elevens
    ''' and time bonuses one at a time, repainting and sleeping between each, then starts round 2,
    ''' starts the bonus round when the score reaches lScoreforBonus in round 3, or ends the game,
    ''' checks the high-score table and brings the splash screen back. The menu handlers pause a
    ''' running game before opening their window, and the high-score and about handlers resume it
    ''' afterwards only if it was running before. Form fields such as bGamePaused, g_bPlayingAGame,
    ''' bReplay, intRound and the round seeds carry state between these routines. Errors are written
    ''' to oLogWriter rather than rethrown.
    ''' </summary>
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        Try
            'This routine may be called to display or remove the spash screen logos and splash screen timer.
            'When called to display them, the call should pass a boolean true to display and a false to remove them.
            System.Diagnostics.Debug.WriteLine("Start of ShowSplashScreen")
            If Show Then 'User opens the form for the first time.  Initialize their random movement.
                ' The loop runs for indices 0 through LogoNumber inclusive, so every Logo array
                ' must hold at least LogoNumber + 1 entries.
                For i As Integer = 0 To objSplashScreenObject.LogoNumber
                    ' The start position is kept at least 30 pixels from the left edge and ends at
                    ' least 30 pixels plus one logo width short of the Play button; with
                    ' cmdPlay.Left at 500 and a logo 70 wide, the range is 30 to 400.
                    objSplashScreenObject.LogoLeft(i) = CInt(GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width, 0))
                    ' The top position starts 30 pixels below the bottom of lblPartOf, so logos
                    ' begin under the title labels rather than over them.
                    objSplashScreenObject.LogoTop(i) = CInt(GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picSplashScreen1.Height - intDefaultTimeLimit, 0))
                    ' Int(2 * Rnd()) yields only 0 or 1, so each direction is an even coin flip
                    ' for every logo.
                    objSplashScreenObject.LogoMoveLeft(i) = CBool(Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoMoveUp(i) = CBool(Int(2 * Rnd()) = 0)
                    ' Int(10 * Rnd()) + 1 gives a whole step size from 1 to 10, so no logo gets a
                    ' zero step and stands still.
                    objSplashScreenObject.LogoXDiff(i) = CInt(Int(10 * Rnd()) + 1)
                    objSplashScreenObject.LogoYDiff(i) = CInt(Int(10 * Rnd()) + 1)
                Next i
                ' Each card key is built from a number drawn between 1 and 13 plus a fixed suit
                ' letter, for example "7 H". Only the number is random; the suits stay fixed, and
                ' hearts are used twice.
                picSplashScreen1.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " H") 'Random assign a suit.
                picSplashScreen2.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " S") 'Random assign a suit.
                picSplashScreen3.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " C") 'Random assign a suit.
                picSplashScreen4.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " D") 'Random assign a suit.
                picSplashScreen5.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " H") 'Random assign a suit.
                'NOTE: This will be the end of the initialization of the splash screen
            End If
            'Start display.
            tmrLogoTimer.Enabled = Show
            ' Every visibility setting follows Show, so a call with False hides the same pictures
            ' and labels that a call with True displays, and it stops tmrLogoTimer as well.
            picSplashScreen1.Visible = Show
            picSplashScreen2.Visible = Show
            picSplashScreen3.Visible = Show
            picSplashScreen4.Visible = Show
            picSplashScreen5.Visible = Show
            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show
            ' The tip text is chosen on every call, including a call with False. Tips 1 to 14 have
            ' their own text, and any other value shows the options tip and resets the counter to
            ' 0. For example, 14 shows tip 14 and then becomes 15; on the next display, 15 falls
            ' to Case Else, resets to 0 and is incremented to 1.
            Select Case intTipNumber
                Case 1 'This will display game tips to the user
                    lblTip.Text = "There are no face cards in a Go 4 Elevens Deck"
                Case 2
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3
                    lblTip.Text = "You typically need to clear the upper deck to achieve the bonus round"
                Case 4
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 5
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 6
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 7
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 8
                    lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 9
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 10
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 11
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 12
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 13
                    lblTip.Text = "Keep your eyes wide open before marriage, half shut afterwards"
                Case 14
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select
            'Display the next tip to the user
            If Show Then intTipNumber += 1

        Catch exc As Exception
            ' Flushing after each write puts the error line in the log even if the program stops
            ' soon afterwards.
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    '********************************************************
    Private Sub PauseGame()
        '********************************************************
        '* PauseGame toggles between pausing and playing the game.
        '********************************************************
        Try
            System.Diagnostics.Debug.WriteLine("Start of PauseGame")
            ' The pause state is read from the button caption. A caption equal to strPauseCMD
            ' pauses the game, and any other caption resumes it, so the caption must be reset to
            ' one of the two resource strings.
            If cmdPause.Text = My.Resources.strPauseCMD Then 'User wants to pause the game
                lblCardTotal.Text = My.Resources.strGamePaused 'Hide the cards
                cmdPause.Text = My.Resources.strResumeCMD
                mnuPause.Text = My.Resources.strResumeCMD
                cmdTakeScore.Enabled = False
                cmdExit.Text = My.Resources.strExitCMD
                ' Stopping the game timer freezes TimerBar, so paused time is not counted.
                ' bGamePaused is the flag the menu handlers check before pausing.
                tmrGameTimer.Enabled = False
                bGamePaused = True
                ' All 22 field pictures show the current back design so the player cannot study
                ' the cards while paused. Each picture's Tag is left untouched and is used to
                ' restore the face on resume.
                FieldCard1.Image = GameDeck.CurrentDesignImage
                FieldCard2.Image = GameDeck.CurrentDesignImage
                FieldCard3.Image = GameDeck.CurrentDesignImage
                FieldCard4.Image = GameDeck.CurrentDesignImage
                FieldCard5.Image = GameDeck.CurrentDesignImage
                FieldCard6.Image = GameDeck.CurrentDesignImage
                FieldCard7.Image = GameDeck.CurrentDesignImage
                FieldCard8.Image = GameDeck.CurrentDesignImage
                FieldCard9.Image = GameDeck.CurrentDesignImage
                FieldCard10.Image = GameDeck.CurrentDesignImage
                FieldCard11.Image = GameDeck.CurrentDesignImage
                FieldCard12.Image = GameDeck.CurrentDesignImage
                FieldCard13.Image = GameDeck.CurrentDesignImage
                FieldCard14.Image = GameDeck.CurrentDesignImage
                FieldCard15.Image = GameDeck.CurrentDesignImage
                FieldCard16.Image = GameDeck.CurrentDesignImage
                FieldCard17.Image = GameDeck.CurrentDesignImage
                FieldCard18.Image = GameDeck.CurrentDesignImage
                FieldCard19.Image = GameDeck.CurrentDesignImage
                FieldCard20.Image = GameDeck.CurrentDesignImage
                FieldCard21.Image = GameDeck.CurrentDesignImage
                FieldCard22.Image = GameDeck.CurrentDesignImage
            Else 'Change the text of the command buttons and restart the timer if the first eleven had started it.
                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD
                cmdTakeScore.Enabled = True
                tmrGameTimer.Enabled = intElevens > 0
                bGamePaused = False
                ' UpdateCardTotal replaces the paused message in lblCardTotal. Each field card's
                ' face is then rebuilt from the key kept in its Tag.
                UpdateCardTotal() 'Get the current card total
                'Display the cards
                FieldCard1.Image = GameDeck.GetACardImage(FieldCard1.Tag)
                FieldCard2.Image = GameDeck.GetACardImage(FieldCard2.Tag)
                FieldCard3.Image = GameDeck.GetACardImage(FieldCard3.Tag)
                FieldCard4.Image = GameDeck.GetACardImage(FieldCard4.Tag)
                FieldCard5.Image = GameDeck.GetACardImage(FieldCard5.Tag)
                FieldCard6.Image = GameDeck.GetACardImage(FieldCard6.Tag)
                FieldCard7.Image = GameDeck.GetACardImage(FieldCard7.Tag)
                FieldCard8.Image = GameDeck.GetACardImage(FieldCard8.Tag)
                FieldCard9.Image = GameDeck.GetACardImage(FieldCard9.Tag)
                FieldCard10.Image = GameDeck.GetACardImage(FieldCard10.Tag)
                FieldCard11.Image = GameDeck.GetACardImage(FieldCard11.Tag)
                FieldCard12.Image = GameDeck.GetACardImage(FieldCard12.Tag)
                FieldCard13.Image = GameDeck.GetACardImage(FieldCard13.Tag)
                FieldCard14.Image = GameDeck.GetACardImage(FieldCard14.Tag)
                FieldCard15.Image = GameDeck.GetACardImage(FieldCard15.Tag)
                FieldCard16.Image = GameDeck.GetACardImage(FieldCard16.Tag)
                FieldCard17.Image = GameDeck.GetACardImage(FieldCard17.Tag)
                FieldCard18.Image = GameDeck.GetACardImage(FieldCard18.Tag)
                FieldCard19.Image = GameDeck.GetACardImage(FieldCard19.Tag)
                FieldCard20.Image = GameDeck.GetACardImage(FieldCard20.Tag)
                FieldCard21.Image = GameDeck.GetACardImage(FieldCard21.Tag)
                FieldCard22.Image = GameDeck.GetACardImage(FieldCard22.Tag)
            End If
        Catch exc As Exception
            oLogWriter.WriteLine("Error in PauseGame: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    '*************************************************************
    Private Sub tmrCardScoreTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCardScoreTimer.Tick
        '*************************************************************
        '* The CardScoreTimer is a very short interval which keeps the
        '* card labels visible for a presetted count of milliseconds.
        '* This presets the desired flicker effect for scoring in lieu
        '* of sounds used by some of the more feature rich games.
        '* Once the time has expired, the card score labels are hidden.
        '*************************************************************
        Try
            System.Diagnostics.Debug.WriteLine("Start of tmrCardScoreTimer_Tick")
            'Disable the timer and make the card score labels invisible
            lblCardScore1.Visible = False
            lblCardScore2.Visible = False
            lblCardScore3.Visible = False
            lblCardScore4.Visible = False
            lblCardScore5.Visible = False
            lblCardScore6.Visible = False
            lblCardScore7.Visible = False
            ' Disabling the timer inside its own Tick handler makes it fire once, so the score
            ' labels stay visible for one interval each time the timer is enabled.
            tmrCardScoreTimer.Enabled = False
        Catch exc As Exception
            oLogWriter.WriteLine("Error in tmrCardScoreTimer_Tick: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Bonuses are applied in a fixed order: deck completion, then the time-up notice, elevens, and
    ''' remaining time. After that, the round counter decides whether to continue or end the game.
    ''' </summary>
    Sub TakeScore()
        '********************************************************
        'This routine will lock in and total the score the user has run up to
        'the point of selecting the TakeScore button.  If there is no way to
        'get a higher score by selecting Replay, (all cards left clear the deck),
        'the game will be considered over, either with the start of a new round
        'or finishing the game.  If the user refused to play the final round of Go 
        'for 11, the highscore table will be displayed immediately.
        '********************************************************
        Try
            System.Diagnostics.Debug.WriteLine("Start of Takescore")
            ' The game timer is stopped first so TimerBar.Value stays fixed while the time bonus
            ' is worked out below.
            tmrGameTimer.Enabled = False
            ' The wait cursor is restored at the end of the routine and also in the Catch block,
            ' so a failure does not leave it set.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            lblCardTotal.ForeColor = System.Drawing.Color.Lime
            ' Both blink timers are stopped so the decorative picture set here is not replaced
            ' during the scoring pauses.
            tmrStartBlinkTimer.Enabled = False
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxEyesRight
            picDecorative1.Refresh()
            'Has the user completed the deck?
            If CheckForCompletion() Then
                UpCard1.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Applause, 1)
                ' The completion bonus is a flat intDeckCompletionScore, added only when
                ' CheckForCompletion reports the deck done.
                intScore += intDeckCompletionScore 'Add all the cards they completed the round with.
                lblCardTotal.Text = My.Resources.strCompletionBonus & ": " & Format(intDeckCompletionScore, "#,###,###")
                lblCardTotal.Refresh()
                UpdateScore()
                ' Sleep blocks the form's thread, so the Refresh calls before it are what actually
                ' paint the bonus text during the three-second wait.
                MyAPI.Sleep(3000)
                If GameDeck.CurrentCard.CardNumber <> 52 Then 'Check to see if this is a perfect round.
                    ' Cards left past the current position each earn intCardsScore. With
                    ' CardNumber 40 and intCardsScore 5, the bonus is (52 - 40) * 5 = 60. When
                    ' CardNumber is 52, this step is skipped and the completion text stays shown.
                    intScore += ((52 - GameDeck.CurrentCard.CardNumber) * intCardsScore) 'If not, add everything they didn't use to their score.
                    lblCardTotal.Text = My.Resources.strCardBonus & ": " & vbCrLf & Format((52 - GameDeck.CurrentCard.CardNumber) * intCardsScore, "#,###,###")
                End If
                lblCardTotal.Refresh()
                UpdateScore()
                MyAPI.Sleep(2000)
            End If 'End of the completion bonus section

            ' The time-up notice appears only when the bar has reached exactly intTimeLimit, which
            ' means no time remains.
            If TimerBar.Value = intTimeLimit Then 'Time has expired - Display an elegant message to the user before proceeding
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                lblCardTotal.Text = My.Resources.strTimesUp
                statusTimerInfo.Text = My.Resources.strTimeHasExpired
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_RoundOver, 1)
                StatusStrip1.Refresh()
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
                ' The blink timer is turned back on after the frown image is shown.
                tmrStartBlinkTimer.Enabled = True
            End If

            If intElevens <> 0 Then
                ' Each eleven cleared earns intElevensScore. With 3 elevens and a score of 100,
                ' the bonus is 300. The step is skipped when intElevens is 0.
                intScore += (intElevens * intElevensScore) 'Make the Elevens bonus
                lblCardTotal.Text = My.Resources.strElevensBonus & ": " & vbCrLf & Format(intElevens * intElevensScore, "#,###,###")
                lblCardTotal.Refresh()
                UpdateScore()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1) 'Play a tone signaling that the round is over
                MyAPI.Sleep(2000)
                lblCardTotal.Text = ""
                lblCardTotal.Refresh()
            End If

            If ((intTimeLimit - TimerBar.Value) * intDefaultSecondsScore) <> 0 Then
                ' The time bonus multiplies the unused time by intSecondsScore. With intTimeLimit
                ' 180 and TimerBar.Value 150, 30 units remain, and at 10 each the bonus is 300.
                ' The step is skipped when the test product is zero, for example when the bar has
                ' reached the limit.
                intScore += ((intTimeLimit - TimerBar.Value) * intSecondsScore)  'Make the time bonus
                lblCardTotal.Text = My.Resources.strTimeBonus & ": " & vbCrLf & Format((intTimeLimit - TimerBar.Value) * intSecondsScore, "#,###,###")
                lblCardTotal.Refresh()
                UpdateScore()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1) 'Play a tone signaling that the round is over
                MyAPI.Sleep(2000)
                lblCardTotal.Text = ""
                lblCardTotal.Refresh()
            End If

            'Set Phydeaux to look around and get ready for the new round.
            tmrStartBlinkTimer.Enabled = True
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Refresh()

            ' Starting from round 1, the first call moves to round 2. The second call reaches 3
            ' and plays the bonus round only if intScore is at least lScoreforBonus; otherwise the
            ' game ends. After the bonus round the counter reaches 4 and the game ends.
            intRound += 1
            If intRound = 2 Then 'Determine if the new round is the play through round or not.
                lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
                ShowFieldCards(False)
                Dim frmRound As New frmNextRound
                lblCardTotal.Text = My.Resources.strPrepareforRound2
                lblCardTotal.Refresh()
                frmRound.GameName = "Go 4 Elevens"
                frmRound.ButtonText = My.Resources.strLetsPlayCMD
                frmRound.Message = My.Resources.strPrepareforRound2
                ' ShowDialog is modal, so the new round is not set up until the player closes the
                ' window.
                frmRound.ShowDialog() 'Pausing the game visually until the user asks to play
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
                'The eye of request.  Please refresh, Mr. Magoo
                Me.Refresh()
                ' A negative argument to Rnd reseeds the generator with that value, so reusing
                ' dRnd2Seed on a replay or an opened saved game repeats this round's random
                ' sequence.
                If bReplay Or bOpenedSavedGame Then
                    Rnd(dRnd2Seed) 'Reuse the saved seed for the round.
                Else
                    ' -Rnd() gives a negative value that is kept in dRnd2Seed and then used to
                    ' reseed, so the round can be replayed later from the same seed.
                    dRnd2Seed = -Rnd() 'Randomly pick a seed for the round.
                    Rnd(dRnd2Seed) 'And then seed the game.
                End If
                ' Reseeding comes before ShuffleDeck and Deal, so whatever they draw from Rnd
                ' follows the seeded sequence.
                GameDeck.ShuffleDeck(0)
                Deal()
                InitializeRound()
            ElseIf intScore >= lScoreforBonus And intRound = 3 Then
                ShowFieldCards(False)
                Dim frmBonus As New frmNextRound
                lblCardTotal.Text = My.Resources.strPrepareforBonusRound
                lblCardTotal.Refresh()
                frmBonus.GameName = "Go 4 Elevens"
                frmBonus.ButtonText = My.Resources.strLetsPlayCMD
                frmBonus.Message = My.Resources.strPrepareforBonusRound
                frmBonus.ShowDialog() 'Pausing the game until the user clicks the PLAY button
                lblRound.Text = My.Resources.strRoundBonus
                'The eye of request.  Please refresh, Mr. Magoo
                Me.Refresh()
                If bReplay Or bOpenedSavedGame Then
                    ' The bonus round keeps its own seed, dRnd3Seed, handled the same way as the
                    ' round-2 seed.
                    Rnd(dRnd3Seed) 'Reuse the saved seed for the round.
                Else
                    dRnd3Seed = -Rnd() 'Randomly pick a seed for the round.
                    Rnd(dRnd3Seed) 'And then seed the game.
                End If
                GameDeck.ShuffleDeck(0)
                Deal()
                InitializeRound()
            Else
                ' The replay and saved-game flags are cleared so the next game picks fresh seeds
                ' unless Replay sets bReplay again.
                g_bPlayingAGame = False 'Game is done.
                bOpenedSavedGame = False
                bReplay = False

                ' Pause is disabled because no game is running, and saving and opening files are
                ' allowed again.
                cmdPause.Enabled = False
                mnuPause.Enabled = False
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                lblCardTotal.Text = My.Resources.strGameOver 'Let them know the game is done.
                lblCardTotal.Refresh()
                ' The final score is passed to CheckForHighScore along with whether the default
                ' settings were used. On success, the label shows the top entry,
                ' HighScores.Score(0), and the table window opens.
                If CheckForHighScore(intScore, CheckForDefaultSettings()) Then
                    lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###") 'Display the new high score in the highscore window
                    Dim DisplayHighScores As New frmHighScores
                    ' This default entry string is the same one passed by the clear and view
                    ' handlers below.
                    DisplayHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    DisplayHighScores.CurrentGameName = "Go 4 Elevens"
                    DisplayHighScores.ShowDialog()
                Else
                    ' Without a new high score, the game-over message still stays on screen for
                    ' two seconds before the board is cleared.
                    MyAPI.Sleep(2000)
                End If
                lblCardTotal.Visible = False
                ShowFieldCards(False)
                ShowUpCards(False)
                UpCard1.Visible = False
                UpCard1.Refresh()
                ShowDeckCards(False)
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblTimeRemaining.Visible = False
                lblElevens.Visible = False
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                ' Changing the caption to the Replay text is what makes cmdTakeScore_Click call
                ' PlayGame instead of TakeScore.
                cmdTakeScore.Text = My.Resources.strReplayCMD
                cmdTakeScore.Enabled = True
                TimerBar.Visible = False
                Me.Refresh()
                picDecorative1.Visible = False
                ' Showing the splash screen again restarts the logo timer and moves on to the next
                ' tip.
                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
            End If
            ' This cleanup runs after all three round outcomes.
            statusTimerInfo.Text = ""
            StatusStrip1.Refresh()
            lblCardTotal.ForeColor = System.Drawing.Color.Lime
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch exc As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' The button's caption decides its action: the Take Score text scores the round, and any other
    ''' caption replays the game.
    ''' </summary>
    Private Sub cmdTakeScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTakeScore.Click
        'This will either take the score or replay the game.
        If cmdTakeScore.Text = My.Resources.strTakeScoreCMD Then
            TakeScore()
        Else
            ' bReplay is set before PlayGame so that TakeScore reuses the saved round seeds
            ' instead of drawing new ones.
            bReplay = True
            PlayGame(sender, e)
        End If

    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click, mnuExit.Click
        ' The Exit menu item shares this handler, so both close the form the same way.
        Me.Close()
    End Sub
    Private Sub mnuPlaySounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlaySounds.Click
        Try
            'Allow the user to turn sounds in the game on or off.
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                ' After either branch, SaveSetting stores the Checked value as "True" or "False"
                ' in the General section of the application's Visual Basic settings, so the choice
                ' is kept between sessions.
                g_bPlaySounds = True
            End If
            'Save the state to the registry
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(mnuPlaySounds.Checked))
        Catch exc As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    Private Sub mnuClearHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearHighScores.Click
        ' The pause state is captured before anything changes, so the handler can tell whether the
        ' game was already paused.
        Dim bPaused As Boolean = bGamePaused

        Try
            'Disable the timers while clearing the high scores if it's not a new game.
            If g_bPlayingAGame And (Not bGamePaused) Then
                ' The pause handler is called only for a game that is running and not paused.
                Call cmdPause_Click(sender, e)
            End If

            ' The table is cleared for this game name and refilled with the default entry string,
            ' and the label then shows the new top score.
            ClearHighScores("Go 4 Elevens", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            lblHighScore.Refresh()
            ' Because bPaused holds the state from before the pause above, a game the player had
            ' already paused is not toggled back.
            If g_bPlayingAGame And (Not bPaused) Then
                Call cmdPause_Click(sender, e)
            End If
        Catch exc As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    Private Sub mnuViewHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewHighScores.Click
        ' The earlier pause state is captured before the high-score window opens.
        Dim bPaused As Boolean = bGamePaused
        Dim ViewHighScores As New frmHighScores
        Try
            'Disable the timers while viewing the high scores if it's not a new game.
            If g_bPlayingAGame And (Not bGamePaused) Then
                ' The game is paused only if it is running and not already paused, so the timer
                ' does not run while the table is open.
                Call cmdPause_Click(sender, e)
            End If
            ViewHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            ViewHighScores.CurrentGameName = "Go 4 Elevens"
            ViewHighScores.ShowDialog()
            ' The pause handler is called again only if the game was running before, undoing the
            ' pause made above.
            If g_bPlayingAGame And (Not bPaused) Then
                Call cmdPause_Click(sender, e)
            End If
        Catch exc As Exception
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    Private Sub mnuVisitTheHighScoreWebSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
        Dim bPaused As Boolean = bGamePaused

        Try
            ' A running, unpaused game is paused before the web page opens.
            If g_bPlayingAGame And (Not bGamePaused) Then
                Call cmdPause_Click(sender, e)
            End If
            OpenWebAddress("http://zalbevan.example/High%20Scores.htm")
        Catch exc As Exception
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim DisplayAboutBox As New frmAboutBox
        Dim bPaused As Boolean = bGamePaused

        ' A running, unpaused game is paused while the about box is open.
        If g_bPlayingAGame And (Not bGamePaused) Then
            Call cmdPause_Click(sender, e)
        End If
        DisplayAboutBox.GameName = "Go 4 Elevens"
        ' The play count is handed to the about box along with the game name.
        DisplayAboutBox.PlayCount = intPlayCount
        DisplayAboutBox.ShowDialog()
        DisplayAboutBox.Dispose()
        ' The comparison uses the pause state captured before the about box opened, so only a game
        ' this handler paused is toggled again.
        If g_bPlayingAGame And (Not bPaused) Then
            Call cmdPause_Click(sender, e)
        End If
    End Sub
End Class
