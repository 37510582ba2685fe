Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.IO
Imports System.Security.Cryptography


Partial Public Class frmRushTo21
    Inherits System.Windows.Forms.Form

#Region "Timer"
    ''' <summary>
    ''' Runs the game's round flow and pause handling. When the clock runs out or a score is taken,
    ''' TakeScore stops both timers, scores the round, then either seeds Rnd and deals the next
    ''' round or ends the game with a high-score check and a reset screen. tmrGameTimer_Tick drives
    ''' that clock and calls TakeScore when the time reaches zero. Pause switches on the current
    ''' caption of cmdPause between pausing, resuming and replaying, and the three high-score menu
    ''' handlers pause a running game around their dialogs. The seeds dRnd1Seed to dRnd4Seed are
    ''' shared between TakeScore and Pause so that a replay or an opened saved game reproduces each
    ''' round's random sequence.
    ''' </summary>
    Private Sub TakeScore()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both timers are stopped first so that no tick can call TakeScore again while the
            ' dialogs below are open.
            tmrGameTimer.Enabled = False
            tmrTwentyOneTimer.Enabled = False
            statusTimerInfo.Text = ""
            HideUpCards()
            ShowDeckCards(False)
            Me.Refresh()
            ' GiveScore runs before any branch, so dScore already includes this round when it is
            ' compared with dScoreforBonus below.
            GiveScore()
            ' The rounds are chosen in order: round 1 leads to round 2, round 2 leads to round 3,
            ' and round 3 leads to the bonus round only when the score is high enough. Each branch
            ' exits, so only one of them runs.
            If intRound = 1 Then
                Dim newForm As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforRound2
                lblMessage.Refresh()
                newForm.GameName = "Rush to 21"
                newForm.ButtonText = My.Resources.strLetsPlayCMD
                newForm.Message = My.Resources.strPrepareforRound2
                newForm.ShowDialog()
                lblMessage.Visible = False
                InitializeRound()
                ' On a replay or an opened saved game, the stored seed is passed back to Rnd. A
                ' negative argument reseeds the Visual Basic generator, so the round restarts the
                ' same random sequence it used before.
                If bReplay Or bOpenedSavedGame Then
                    Rnd(dRnd2Seed)
                Else
                    ' For a new game, -Rnd() gives a negative value that is kept in the seed field
                    ' and then used to reseed. The same sequence can then be rebuilt later from
                    ' that stored value.
                    dRnd2Seed = -Rnd()
                    Rnd(dRnd2Seed)
                End If
                ' The shuffle comes after the reseed. A reseed done after the shuffle would leave
                ' this round's order unrepeatable.
                GameDeck.ShuffleDeck(0)
                Deal()
                Exit Sub
            End If
            If intRound = 2 Then
                Dim newForm As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforRound3
                lblMessage.Refresh()
                newForm.GameName = "Rush to 21"
                newForm.ButtonText = My.Resources.strLetsPlayCMD
                newForm.Message = My.Resources.strPrepareforRound3
                newForm.ShowDialog()
                lblMessage.Visible = False
                InitializeRound()
                If bReplay Or bOpenedSavedGame Then
                    Rnd(dRnd3Seed)
                Else
                    dRnd3Seed = -Rnd()
                    Rnd(dRnd3Seed)
                End If
                GameDeck.ShuffleDeck(0)
                Deal()
                Exit Sub
            End If
            ' Both conditions must hold. A round 3 score below dScoreforBonus, or any later round,
            ' falls through to the game-over branch.
            If dScore >= dScoreforBonus And intRound = 3 Then
                Dim newForm As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()
                newForm.GameName = "Rush to 21"
                newForm.ButtonText = My.Resources.strLetsPlayCMD
                newForm.Message = My.Resources.strPrepareforBonusRound
                newForm.ShowDialog()
                lblMessage.Visible = False
                InitializeRound()
                If bReplay Or bOpenedSavedGame Then
                    Rnd(dRnd4Seed)
                Else
                    dRnd4Seed = -Rnd()
                    Rnd(dRnd4Seed)
                End If
                GameDeck.ShuffleDeck(0)
                Deal()
                Exit Sub
            Else
                ' Game over: the result is checked against the high-score list, then the board is
                ' cleared and the splash screen returns.
                lblMessage.Text = My.Resources.Resources.strGameOver
                lblMessage.Refresh()
                mnuGameOptions.Enabled = True
                Me.Refresh()
                ' CheckForHighScore gets the score truncated to a Long. When it returns True, the
                ' top label is refreshed and the high-score form is shown so the player can see
                ' the list.
                If CheckForHighScore(CLng(dScore), CheckForDefaultSettings()) = True Then
                    ' Entry 0 of HighScores is shown as the best score. For example, a value of
                    ' 12345 formats as "12,345".
                    lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
                    Dim newForm As New frmHighScores
                    ' The same fixed default entry string is passed in mnuClearHighScores_Click
                    ' and mnuViewHighScores_Click, so the default list stays the same everywhere
                    ' it is used.
                    newForm.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    newForm.CurrentGameName = "Rush to 21"
                    newForm.ShowDialog()
                Else
                    ' With no new high score, a one-second sleep keeps the game-over message on
                    ' screen before the board is hidden.
                    MyAPI.Sleep(1000)
                End If
                lblMessage.Visible = False
                cmdHit1.Visible = False
                cmdHit2.Visible = False
                cmdHit3.Visible = False
                cmdHit4.Visible = False
                HideStackCards(False)
                TimerBar.Visible = False
                cmdTakeScore.Visible = False
                cmdPass.Visible = False
                lblTotal1.Visible = False
                lblTotal2.Visible = False
                lblTotal3.Visible = False
                lblTotal4.Visible = False
                lblBonus.Visible = False
                lblCardsUsed.Visible = False
                lbl21Count.Visible = False
                lblMScore.Visible = False
                lblUsed.Visible = False
                lblBonusS.Visible = False
                lblTwentyOnes.Visible = False
                lblTwentyOneTimer.Visible = False
                lblMultiplier.Visible = False
                TwentyOneBar.Visible = False
                picDecorative1.Visible = False
                lblRound.Visible = False
                lblTimeRemaining.Visible = False
                ' These flags are cleared so that the next play is treated as a new game, which
                ' draws fresh seeds in the branches above.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                cmdPause.Enabled = True
                ' The pause button becomes the replay button at game end. Pause recognises this
                ' state because the caption matches neither the pause nor the resume text.
                cmdPause.Text = My.Resources.strReplayCMD
                cmdTakeScore.Enabled = True
                ClearStackTags()
                ShowSplashScreen(True)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Errors are only logged and flushed at once, so the form stays open even if a round
            ' change fails partway.
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub

    ''' <summary>
    ''' Steps the round clock: TimerBar moves one step for every two ticks, and the remaining time
    ''' is intTimeLimit minus TimerBar.Value.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(sender As Object, e As EventArgs) Handles tmrGameTimer.Tick
        Try
            ' Tick is Static, so it keeps counting across rounds and games and is never reset
            ' here. The even or odd phase carries over from one round to the next.
            Static Tick% = 1
            ' Only even ticks advance the bar. Ticks 1, 2, 3 and 4 raise TimerBar.Value by one at
            ' tick 2 and again at tick 4.
            If Tick Mod 2 = 0 Then
                TimerBar.Value = TimerBar.Value + 1
                ' A full TwentyOneBar is emptied only once its own timer has stopped, so a running
                ' twenty-one countdown is never cut short.
                If TwentyOneBar.Value = TwentyOneBar.Maximum And tmrTwentyOneTimer.Enabled = False Then
                    TwentyOneBar.Value = 0
                End If
            End If
            Tick += 1
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString
            Dim timeRemaining = CInt(intTimeLimit - TimerBar.Value)
            ' The colour follows the time left. For example, with intTimeLimit 120 and
            ' TimerBar.Value 100, 20 seconds remain, so the label turns yellow with the hurry
            ' message. At 10 seconds left it alternates between red and white on each tick.
            Select Case timeRemaining
                ' Below 15 seconds the label flashes, switching colour on every tick. The tick
                ' sound plays only on the turn to red, so at most once every two ticks.
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red
                        If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                    End If
                    statusTimerInfo.Text = My.Resources.Resources.strTimeisJustAboutGone
                Case 14
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                ' Because Select Case takes the first matching Case, this range covers only 15 to
                ' 30 seconds; smaller values were handled above.
                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime
            End Select
            ' The round ends when the remaining time is exactly zero. The time label is forced to
            ' show 0 before TakeScore shows its dialogs.
            If CInt(intTimeLimit - TimerBar.Value) = 0 Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_RoundOver, 1)
                lblTimeRemaining.Text = My.Resources.strTime & ": " & "0"
                lblTimeRemaining.Refresh()
                TakeScore()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Clears the stored scores for this game and refreshes the top-score label, pausing a running
    ''' game while it does so.
    ''' </summary>
    Private Sub mnuClearHighScores_Click(sender As Object, e As EventArgs) Handles mnuClearHighScores.Click
        Dim bPaused As Boolean
        ' The pause state is saved before anything changes, so the handler can tell whether it
        ' paused the game itself.
        bPaused = bGamePaused
        Try
            ' cmdPause_Click is called only when a game is running and not already paused. That
            ' stops the timers while the list changes.
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)
            ClearHighScores("Rush to 21", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            lblHighScore.Refresh()
            ' The game is resumed only if it was running before the handler paused it. A game the
            ' player had paused stays paused.
            If g_bPlayingAGame = True And bPaused = False Then cmdPause_Click(sender, e) : Exit Sub
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub

    ''' <summary>
    ''' Shows the high-score form modally, using the same pause-and-restore steps as
    ''' mnuClearHighScores_Click.
    ''' </summary>
    Private Sub mnuViewHighScores_Click(sender As Object, e As EventArgs) Handles mnuViewHighScores.Click
        Dim bPaused As Boolean
        bPaused = bGamePaused
        Dim frmHighScores As New frmHighScores
        Try
            ' The game is paused before ShowDialog, so the clock cannot run out while the modal
            ' form is open.
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)
            frmHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            frmHighScores.CurrentGameName = "Rush to 21"
            frmHighScores.ShowDialog()
            If g_bPlayingAGame = True And bPaused = False Then cmdPause_Click(sender, e) : Exit Sub
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub

    ''' <summary>
    ''' Pauses a running game and opens the high-score page. Unlike the other two menu handlers, it
    ''' has no resume step, so the game stays paused afterward.
    ''' </summary>
    Private Sub mnuVisitTheHighScoreWebSite_Click(sender As Object, e As EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
        Dim bPaused As Boolean
        bPaused = bGamePaused
        Try
            If g_bPlayingAGame = True And bGamePaused = False Then cmdPause_Click(sender, e)
            OpenWebAddress("http://highscores.example/High%20Scores.htm")
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the current caption of cmdPause: "Pause" pauses the game, "Resume" resumes it, and
    ''' any other caption starts a replay. The caption is the only record of which state the button
    ''' is in.
    ''' </summary>
    Private Sub Pause(sender As Object, e As System.EventArgs)
        ' Static, so it keeps across calls whether the twenty-one timer was running at the moment
        ' of pausing. Resume restores exactly that state.
        Static TwentyOneTimerState As Boolean = False
        Try
            If cmdPause.Text = My.Resources.Resources.strPauseCMD Then

                tmrGameTimer.Enabled = False
                ' The state is saved before the timer is disabled. Saving it afterward would
                ' always record False, and the twenty-one timer would never restart on resume.
                TwentyOneTimerState = tmrTwentyOneTimer.Enabled
                tmrTwentyOneTimer.Enabled = False

                bGamePaused = True
                lblMessage.Text = My.Resources.Resources.strGamePaused
                cmdPause.Text = My.Resources.Resources.strResumeCMD
                mnuPause.Text = My.Resources.Resources.strResumeCMD
                cmdTakeScore.Enabled = False
                cmdExit.Text = My.Resources.Resources.strExitCMD
                cmdHit1.Enabled = False
                cmdHit2.Enabled = False
                cmdHit3.Enabled = False
                cmdHit4.Enabled = False
                cmdPass.Enabled = False
                lblMessage.Visible = True

                ' The deck is hidden and every stack card is drawn with the card-back image, so
                ' the board cannot be studied while the clock is stopped.
                ShowDeckCards(False)
                'show stack cards face down
                If Stack1a.Tag <> "" Then Stack1a.Image = GameDeck.CurrentDesignImage
                ' Cards b to e are set to the back image without a Tag check; only the first card
                ' of each stack is guarded by its Tag.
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
                Exit Sub
            End If
            ' The resume path turns the controls back on (Pass only while passes remain) and redraws
            ' each stack card from the card identity stored in its Tag.
            If cmdPause.Text = My.Resources.Resources.strResumeCMD Then
                cmdPause.Text = My.Resources.Resources.strPauseCMD
                mnuPause.Text = My.Resources.Resources.strPauseCMD
                cmdTakeScore.Enabled = True
                cmdHit1.Enabled = True
                cmdHit2.Enabled = True
                cmdHit3.Enabled = True
                cmdHit4.Enabled = True
                cmdPass.Enabled = intPassedCardCount < intCardPassLimit
                bGamePaused = False
                lblMessage.Visible = False
                ' The deck pile is rebuilt from how many cards have been dealt, because pausing
                ' hid all of it.
                ShowPartialDeckCards()
                'show stack cards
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

                ' Timers restart only after the board is redrawn, so a tick cannot fire while
                ' cards are still face down.
                tmrGameTimer.Enabled = True
                ' The twenty-one timer returns to the state saved when pausing, rather than being
                ' forced on.
                tmrTwentyOneTimer.Enabled = TwentyOneTimerState
                Exit Sub
            Else
                ' Replay sets bReplay so that TakeScore reuses the stored seeds for rounds 2 to 4.
                ' Reseeding with dRnd1Seed before PlayGame repeats round 1 as well.
                bReplay = True
                Rnd(dRnd1Seed)
                PlayGame(sender, e)
                Exit Sub
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in Pause: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub

    ''' <summary>
    ''' Makes deck pictures visible to match the cards left. Deck k is shown when
    ''' CurrentCard.CardNumber is below 53 minus k. With CardNumber 40, Deck1 to Deck12 appear,
    ''' because 40 &lt; 41 but not 40 &lt; 40.
    ''' </summary>
    Private Sub ShowPartialDeckCards()
        Try
            ' Only Visible = True is ever set here; pictures are never hidden. The method depends
            ' on ShowDeckCards(False) having hidden the whole pile before it runs.
            If GameDeck.CurrentCard.CardNumber < 52 Then Deck1.Visible = True
            If GameDeck.CurrentCard.CardNumber < 51 Then Deck2.Visible = True
            If GameDeck.CurrentCard.CardNumber < 50 Then Deck3.Visible = True
            If GameDeck.CurrentCard.CardNumber < 49 Then Deck4.Visible = True
            If GameDeck.CurrentCard.CardNumber < 48 Then Deck5.Visible = True
            If GameDeck.CurrentCard.CardNumber < 47 Then Deck6.Visible = True
            If GameDeck.CurrentCard.CardNumber < 46 Then Deck7.Visible = True
            If GameDeck.CurrentCard.CardNumber < 45 Then Deck8.Visible = True
            If GameDeck.CurrentCard.CardNumber < 44 Then Deck9.Visible = True
            If GameDeck.CurrentCard.CardNumber < 43 Then Deck10.Visible = True
            If GameDeck.CurrentCard.CardNumber < 42 Then Deck11.Visible = True
            If GameDeck.CurrentCard.CardNumber < 41 Then Deck12.Visible = True
            If GameDeck.CurrentCard.CardNumber < 40 Then Deck13.Visible = True
            If GameDeck.CurrentCard.CardNumber < 39 Then Deck14.Visible = True
            If GameDeck.CurrentCard.CardNumber < 38 Then Deck15.Visible = True
            If GameDeck.CurrentCard.CardNumber < 37 Then Deck16.Visible = True
            If GameDeck.CurrentCard.CardNumber < 36 Then Deck17.Visible = True
            If GameDeck.CurrentCard.CardNumber < 35 Then Deck18.Visible = True
            If GameDeck.CurrentCard.CardNumber < 34 Then Deck19.Visible = True
            If GameDeck.CurrentCard.CardNumber < 33 Then Deck20.Visible = True
            If GameDeck.CurrentCard.CardNumber < 32 Then Deck21.Visible = True
            If GameDeck.CurrentCard.CardNumber < 31 Then Deck22.Visible = True
            If GameDeck.CurrentCard.CardNumber < 30 Then Deck23.Visible = True
            If GameDeck.CurrentCard.CardNumber < 29 Then Deck24.Visible = True
            If GameDeck.CurrentCard.CardNumber < 28 Then Deck25.Visible = True
            If GameDeck.CurrentCard.CardNumber < 27 Then Deck26.Visible = True
            If GameDeck.CurrentCard.CardNumber < 26 Then Deck27.Visible = True
            If GameDeck.CurrentCard.CardNumber < 25 Then Deck28.Visible = True
            If GameDeck.CurrentCard.CardNumber < 24 Then Deck29.Visible = True
            If GameDeck.CurrentCard.CardNumber < 23 Then Deck30.Visible = True
            If GameDeck.CurrentCard.CardNumber < 22 Then Deck31.Visible = True
            If GameDeck.CurrentCard.CardNumber < 21 Then Deck32.Visible = True
            If GameDeck.CurrentCard.CardNumber < 20 Then Deck33.Visible = True
            If GameDeck.CurrentCard.CardNumber < 19 Then Deck34.Visible = True
            If GameDeck.CurrentCard.CardNumber < 18 Then Deck35.Visible = True
            If GameDeck.CurrentCard.CardNumber < 17 Then Deck36.Visible = True
            If GameDeck.CurrentCard.CardNumber < 16 Then Deck37.Visible = True
            If GameDeck.CurrentCard.CardNumber < 15 Then Deck38.Visible = True
            If GameDeck.CurrentCard.CardNumber < 14 Then Deck39.Visible = True
            If GameDeck.CurrentCard.CardNumber < 13 Then Deck40.Visible = True
            If GameDeck.CurrentCard.CardNumber < 12 Then Deck41.Visible = True
            If GameDeck.CurrentCard.CardNumber < 11 Then Deck42.Visible = True
            If GameDeck.CurrentCard.CardNumber < 10 Then Deck43.Visible = True
            If GameDeck.CurrentCard.CardNumber < 9 Then Deck44.Visible = True
            If GameDeck.CurrentCard.CardNumber < 8 Then Deck45.Visible = True
            If GameDeck.CurrentCard.CardNumber < 7 Then Deck46.Visible = True
            If GameDeck.CurrentCard.CardNumber < 6 Then Deck47.Visible = True
            If GameDeck.CurrentCard.CardNumber < 5 Then Deck48.Visible = True
            If GameDeck.CurrentCard.CardNumber < 4 Then Deck49.Visible = True
            If GameDeck.CurrentCard.CardNumber < 3 Then Deck50.Visible = True
            If GameDeck.CurrentCard.CardNumber < 2 Then Deck51.Visible = True
            ' At CardNumber 0 every test passes and all 52 pictures show, which is the full deck.
            If GameDeck.CurrentCard.CardNumber < 1 Then Deck52.Visible = True
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message) ' Output formatted string to file
            oLogWriter.Flush() ' make sure everything is written.
        End Try
    End Sub


End Class
