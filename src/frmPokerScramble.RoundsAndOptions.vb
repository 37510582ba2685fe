Partial Public Class frmPokerScramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends the current round. It banks points from the time left, then uses the newly incremented
    ''' intRound and dScore to choose the next step: start round 2, start the bonus round, or finish
    ''' the game and return to the idle screen. The timer tick calls it when the bar reaches its
    ''' maximum. Any exception is written to the log and the normal cursor is restored.
    ''' </summary>
    Private Sub TakeScore()
        'Process score and get ready for next round
        Try

            ' The game timer stops first so that no tick can call back into this method while the
            ' modal dialogs below pump messages. The blink timers are paused while the result is
            ' shown.
            tmrGameTimer.Enabled = False
            Cursor = Cursors.WaitCursor
            tmrStartBlinkTimer.Enabled = False
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxEyesLeft
            picDecorative1.Refresh()
            lblMessage.ForeColor = Color.DarkOrange
            ShowDeckCards(False)
            ' Refresh paints the changes now, because the Sleep pauses below hold the UI thread
            ' and no normal repaint would happen until the method returns.
            Me.Refresh()

            'Check time remaining
            If TimerBar.Value = TimerBar.Maximum Then
                'time is up - no points awarded
                tmrStartBlinkTimer.Enabled = False
                ' The bar counts elapsed time, so Value equal to Maximum means no time is left.
                ' This branch adds nothing to dScore.
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                lblMessage.Text = My.Resources.strTimesUp
                lblMessage.Visible = True
                lblMessage.Refresh()
                statusTimerInfo.Text = My.Resources.strTimeHasExpired

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_RoundOver, 1)
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
                tmrStartBlinkTimer.Enabled = True
                ' Keeps the time's-up message and frown on screen for 2000 milliseconds before the
                ' round advances.
                MyAPI.Sleep(2000)
            Else
                'no overtime

                'Add to Score
                dScore += ((intTimeLimit - TimerBar.Value) * intRoundScore)

                ' The points just added are the time left times intRoundScore. For example, a
                ' limit of 120 with the bar at 45 and a round score of 300 adds 75 × 300 = 22,500.
                lblPointsEarned.ForeColor = Color.White
                ' A round score of zero gets its own message, because the product would be zero
                ' and the "#,###,###" pattern shows nothing for zero.
                If intRoundScore = 0 Then
                    lblMessage.Text = My.Resources.strAbsolutleyNoPointsEarned
                Else
                    lblMessage.Text = My.Resources.strPointsEarnedThisRound & vbCrLf & _
                        "(" & My.Resources.strPointsXTimeRemaining & ")" & vbCrLf & vbCrLf & _
                        Format((intTimeLimit - TimerBar.Value) * intRoundScore, "#,###,###")
                End If

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                lblMessage.Visible = True
                lblMessage.Refresh()

                'Update Total Score Display
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                ' Holds the points message for 3000 milliseconds so the player can read it before
                ' the next step.
                MyAPI.Sleep(3000)

                'Reset
                lblPointsEarned.Text = My.Resources.strPointsEarned & ": 0"
                ' Puts the points label back to its idle color and zero text, ready for the next
                ' round.
                lblPointsEarned.ForeColor = Color.DarkOrange
            End If

            ' Both branches end here with the start blink running again and the decorative picture
            ' reset before the round counter moves on.
            tmrStartBlinkTimer.Enabled = True
            tmrEndBlinkTimer.Enabled = False

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Refresh()

            'Increate Current Round
            intRound += 1

            ' intRound has just been incremented. Going from 1 to 2 always starts round 2.
            ' Reaching 3 starts the bonus round only when dScore has reached dScoreforBonus. Every
            ' other case ends the game, such as a score below the threshold after round 2 or any
            ' score after the bonus round.
            If intRound = 2 Then
                Dim frmNextRound As New frmNextRound

                'Show Message
                lblMessage.Text = My.Resources.strPrepareforRound2
                lblMessage.Refresh()

                frmNextRound.GameName = "Poker Scramble"
                frmNextRound.ButtonText = My.Resources.strLetsPlayCMD
                frmNextRound.Message = My.Resources.strPrepareforRound2

                ' ShowDialog is modal, so round 2 is not set up until the player dismisses the
                ' prompt.
                frmNextRound.ShowDialog()

                Refresh()

                ' For a replay or an opened saved game, the stored dRnd2Seed is given to Rnd
                ' again. Otherwise a new negative seed is drawn and stored. Calling Rnd with a
                ' negative argument reseeds VB's generator from that value, so the same seed
                ' always yields the same later Rnd sequence.
                If bReplay Or bOpenedSavedGame Then
                    'replay!

                    'Set RND2 Seed
                    Call Rnd(CSng(dRnd2Seed))
                Else
                    'Set RND2 Seed
                    dRnd2Seed = -Rnd()
                    Call Rnd(CSng(dRnd2Seed))
                End If

                'Reset for Round 2
                InitializeRound()

                'Shufflecards
                GameDeck.ShuffleDeck(0)
                ' Order matters here. InitializeRound has already reset the counters, aPlayCard
                ' and the field, and the deck is shuffled before Deal runs.
                Deal()

            ElseIf dScore >= dScoreforBonus And intRound = 3 Then
                ' The bonus setup mirrors round 2 but keeps its own seed, dRnd3Seed, so each
                ' round's Rnd sequence can be repeated on its own.
                Dim frmPrepBonus As New frmNextRound

                'Show Message
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()

                frmPrepBonus.GameName = "Poker Scramble"
                frmPrepBonus.ButtonText = My.Resources.strLetsPlayCMD
                frmPrepBonus.Message = My.Resources.strPrepareforBonusRound
                frmPrepBonus.ShowDialog()

                If bReplay Or bOpenedSavedGame Then
                    'replay!

                    'Set RND3 Seed
                    Call Rnd(CSng(dRnd3Seed))
                Else
                    'Set RND3 Seed
                    dRnd3Seed = -Rnd()
                    Call Rnd(CSng(dRnd3Seed))
                End If

                'Reset for Bonus Round
                InitializeRound()

                'Shufflecards
                GameDeck.ShuffleDeck(0)
                Deal()

            Else
                ' Game over: the playing, saved-game and replay flags are cleared, and file saving
                ' and opening are enabled again, as EndGame does when a player quits.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                cmdPause.Enabled = False
                mnuPause.Enabled = False
                cmdTakeScore.Enabled = False
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                'Game is Over
                lblMessage.Text = My.Resources.strGameOver
                lblMessage.Refresh()

                ' CheckForHighScore gets the final score and whether the options are at their
                ' defaults. On a new high score, the header shows the top table entry and the
                ' high-score dialog opens. Otherwise a two-second pause keeps the game-over
                ' message visible.
                If CheckForHighScore(dScore, CheckForDefaultSettings) Then
                    lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
                    Dim frmHighScores As New frmHighScores
                    frmHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    frmHighScores.CurrentGameName = "Poker Scramble"
                    frmHighScores.ShowDialog()
                Else
                    MyAPI.Sleep(2000)
                End If

                'Hide Game
                HideFieldCards()
                ' Clears the board: the deck, the up cards and the field are all hidden.
                ShowDeckCards(False)
                ShowUpCards(False)

                'Reset Things
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblSkipped.Visible = False
                lblOverwrites.Visible = False
                lblTimeRemaining.Visible = False
                lblPointsEarned.Visible = False

                ' The five column and five row hint labels around the 5 by 5 field are hidden
                ' along with the other round labels.
                lblCol1.Visible = False
                lblCol2.Visible = False
                lblCol3.Visible = False
                lblCol4.Visible = False
                lblCol5.Visible = False
                lblRow1.Visible = False
                lblRow2.Visible = False
                lblRow3.Visible = False
                lblRow4.Visible = False
                lblRow5.Visible = False

                'Show Play Button
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD

                'Show Replay
                mnuPause.Text = My.Resources.strReplayCMD
                ' While idle, the pause command is reused as Replay and stays enabled.
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True

                lblMessage.Visible = False
                TimerBar.Visible = False
                Refresh()

                'Show the Splash Screen
                picDecorative1.Visible = False
                ' The splash screen replaces the board, and the options menu is enabled again.
                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
            End If

            ' Runs for every outcome: it clears the timer status text and restores the normal
            ' cursor.
            statusTimerInfo.Text = ""
            StatusBar.Refresh()
            Cursor = Cursors.Default

        Catch ex As Exception
            ' On failure the cursor is still restored, so it does not stay as the wait cursor. The
            ' message goes to the shared log writer.
            Cursor = Cursors.Default

            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new round: the round label, the per-round counters, the 25 play-card
    ''' slots, the row and column hints, the timer bar and the command captions. TakeScore calls it
    ''' before shuffling for round 2 and the bonus round.
    ''' </summary>
    Private Sub InitializeRound()
        'Initialize the round. Show deck, clear field, and timer
        Try

            ' An intRound of 3 or more shows the bonus wording, which matches TakeScore starting a
            ' third round only as the bonus.
            If intRound < 3 Then
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If

            'Clear the Field Cards
            ShowEmptyField()
            HideFieldCards()
            lblMessage.Visible = False
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False

            lblRound.Visible = True
            lblOverwrites.ForeColor = Color.DarkOrange
            lblSkipped.ForeColor = Color.DarkOrange

            lblPointsEarned.ForeColor = Color.DarkOrange
            ' The pass and overwrite labels show the allowances set in the options. The counts
            ' used, intCardsPassed and intOverwrites, are zeroed below.
            lblSkipped.Text = My.Resources.strPassesRemaining & ": " & intCardSkipsAllowed.ToString
            lblOverwrites.Text = My.Resources.strOverwritesRemaining & ": " & intAllowedOverwrites.ToString

            lblSkipped.Visible = True
            lblOverwrites.Visible = True
            lblHighScore.Visible = True
            lblScore.Visible = True

            lblPointsEarned.Text = My.Resources.strPointsEarned & ": 0"
            lblPointsEarned.Visible = True
            ' The remaining count starts at 52, one for each card in the deck.
            lblRemaining.Text = My.Resources.strCards & ": 52"
            lblRemaining.Visible = True

            ' Every column and row hint starts in lime with the no-score text, so no line carries
            ' a result over from the previous round.
            lblCol1.ForeColor = Color.Lime
            lblCol1.Text = My.Resources.strNoScore
            lblCol2.ForeColor = Color.Lime
            lblCol2.Text = My.Resources.strNoScore
            lblCol3.ForeColor = Color.Lime
            lblCol3.Text = My.Resources.strNoScore
            lblCol4.ForeColor = Color.Lime
            lblCol4.Text = My.Resources.strNoScore
            lblCol5.ForeColor = Color.Lime
            lblCol5.Text = My.Resources.strNoScore

            lblCol1.Visible = True
            lblCol2.Visible = True
            lblCol3.Visible = True
            lblCol4.Visible = True
            lblCol5.Visible = True

            lblRow1.Text = My.Resources.strNoScore
            lblRow1.ForeColor = Color.Lime
            lblRow2.Text = My.Resources.strNoScore
            lblRow2.ForeColor = Color.Lime
            lblRow3.Text = My.Resources.strNoScore
            lblRow3.ForeColor = Color.Lime
            lblRow4.Text = My.Resources.strNoScore
            lblRow4.ForeColor = Color.Lime
            lblRow5.Text = My.Resources.strNoScore
            lblRow5.ForeColor = Color.Lime

            lblRow1.Visible = True
            lblRow2.Visible = True
            lblRow3.Visible = True
            lblRow4.Visible = True
            lblRow5.Visible = True

            ' UpCard1's highlight is cleared the same way DeselectUpCard clears it.
            intCurrentUpCardCount = 1
            UpCard1.BorderStyle = BorderStyle.None
            UpCard1.BackColor = Color.Transparent
            UpCard1.Padding = New System.Windows.Forms.Padding()

            ' Tags are cleared before the field is rebuilt and cleared again after the field cards
            ' are restacked.
            ClearTags()

            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False
            intCardsUsed = 0

            ' The round counters go back to zero. intRoundScore is what TakeScore multiplies by
            ' the time left, so leaving it set would carry points into the next round.
            intCurrentUpCardCount = 0
            intCardsPassed = 0
            intOverwrites = 0
            intRoundScore = 0

            bGamePaused = False
            ' ShowUpCards only covers Upcard2 to Upcard11, so UpCard1 is hidden separately.
            ShowUpCards(False)
            UpCard1.Visible = False
            ShowFieldCards(True)
            ' Field cards 6 to 25 are brought forward in ascending order, so each later card sits
            ' above the earlier ones wherever they overlap.
            FieldCard6.BringToFront()
            FieldCard7.BringToFront()
            FieldCard8.BringToFront()
            FieldCard9.BringToFront()
            FieldCard10.BringToFront()
            FieldCard11.BringToFront()
            FieldCard12.BringToFront()
            FieldCard13.BringToFront()
            FieldCard14.BringToFront()
            FieldCard15.BringToFront()
            FieldCard16.BringToFront()
            FieldCard17.BringToFront()
            FieldCard18.BringToFront()
            FieldCard19.BringToFront()
            FieldCard20.BringToFront()
            FieldCard21.BringToFront()
            FieldCard22.BringToFront()
            FieldCard23.BringToFront()
            FieldCard24.BringToFront()
            FieldCard25.BringToFront()

            ClearTags()

            'Clear the play card array
            For X As Integer = 0 To 24
                ' All 25 entries, indexes 0 to 24, are emptied, one for each field position.
                aPlayCard(X) = ""
            Next

            'Initialize ProgressBar
            TimerBar.Visible = True
            lblTimeRemaining.Visible = True
            ' Value counts elapsed time from 0 up to Maximum, which the options set to
            ' intTimeLimit. The tick handler raises it, and TakeScore treats Maximum as time up.
            TimerBar.Value = 0

            'Show top card of GameDeck
            UpdateDeckCardImage()
            ' During play the pause command reads Pause and the play command reads End Game.
            ' TakeScore and EndGame set them back to Replay and Play.
            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdPause.Enabled = True
            cmdTakeScore.Enabled = True
            mnuPause.Enabled = True
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD

            Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Paints one card slot with the deck's current design image, then pauses for 10 milliseconds
    ''' so that cards dealt in sequence appear one after another.
    ''' </summary>
    Private Sub DealACard(CardToDeal As PictureBox)
        'Deal an card
        Try
            Dim Delay As Integer

            Delay = 10

            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True
            ' Refresh forces the paint before the Sleep holds the UI thread. Without it the card
            ' would not appear until later.
            CardToDeal.Refresh()
            MyAPI.Sleep(Delay)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealACard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Flips the flag that every sound call checks and keeps the menu tick in step. SaveSetting
    ''' then stores the choice under the suite's General section so it persists between sessions.
    ''' </summary>
    Private Sub mnuPlaySounds_Click(sender As Object, e As EventArgs) Handles mnuPlaySounds.Click
        Try
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If

            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", mnuPlaySounds.Checked)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selection look from UpCard1 by clearing its border, back color and padding.
    ''' </summary>
    Public Sub DeselectUpCard()
        UpCard1.BorderStyle = BorderStyle.None
        UpCard1.BackColor = Color.Transparent
        UpCard1.Padding = New System.Windows.Forms.Padding()
    End Sub

    ''' <summary>
    ''' Handles Upcard2 to Upcard11 as a group. UpCard1 is shown and hidden by its callers.
    ''' </summary>
    Private Sub ShowUpCards(ShowMe As Boolean)
        'Show/Hide Up cards
        Try
            Upcard2.Visible = ShowMe
            Upcard3.Visible = ShowMe
            Upcard4.Visible = ShowMe
            Upcard5.Visible = ShowMe
            Upcard6.Visible = ShowMe
            Upcard7.Visible = ShowMe
            Upcard8.Visible = ShowMe
            Upcard9.Visible = ShowMe
            Upcard10.Visible = ShowMe
            Upcard11.Visible = ShowMe
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The static counter persists across ticks and raises the bar only on even counts, so one unit
    ''' of time takes two ticks. The counter starts at 1, so of ticks 1 to 4 only ticks 2 and 4
    ''' raise the bar.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(sender As Object, e As EventArgs) Handles tmrGameTimer.Tick
        'Process timer event

        Try
            Static intCount As Integer = 1
            If intCount Mod 2 = 0 Then
                TimerBar.Value = TimerBar.Value + 1
            End If

            intCount += 1

            ' Remaining time is intTimeLimit minus the elapsed bar value.
            lblTimeRemaining.Text = My.Resources.strTime & ": " & (Int(intTimeLimit - TimerBar.Value)).ToString

            'Show warnings when time gets low
            Select Case (intTimeLimit - TimerBar.Value)
                ' Remaining time picks the color. Below 15 the label alternates red and white each
                ' tick, with a tick sound only on the red phase while time is above zero. From 15
                ' to 30 it is yellow with a hurry message, and above 30 it is lime. For example, a
                ' limit of 60 with the bar at 40 leaves 20, which shows yellow.
                Case Is < 15
                    'flash red when time remaining is 14 secs and less
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red

                        If (intTimeLimit - TimerBar.Value) > 0 Then
                            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                        End If
                    End If

                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone

                Case 14
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)

                Case 15 To 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry

                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime
            End Select

            ' When the bar reaches Maximum, the label is forced to zero and TakeScore ends the
            ' round. TakeScore stops this timer first.
            If TimerBar.Value = TimerBar.Maximum Then
                lblTimeRemaining.Text = My.Resources.strTime & ": 0"
                lblTimeRemaining.Refresh()
                TakeScore() 'Take score
            End If


        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Asks whether to abandon the game in progress, pausing first unless it is already paused. On
    ''' Yes it clears the board and status, stops the game timer, shows the splash and Play captions
    ''' and returns True. On No it resumes only a game it paused itself and returns False. An
    ''' exception also leaves the result False.
    ''' </summary>
    Private Function EndGame(sender As Object, e As EventArgs) As Boolean

        'Asks user if they really want to start new round

        Try
            Dim bGamePausedNow As Boolean = False
            EndGame = False

            ' bGamePausedNow records that the player had already paused, so a No answer does not
            ' unpause that game.
            If bGamePaused = False Then
                cmdPause_Click(sender, e)
            Else
                bGamePausedNow = True
            End If

            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            ' MsgBox is modal, so the game stays paused while the question is open.
            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, _
             vbYesNo + vbQuestion, "Poker Scramble") = vbYes Then

                ClearTags()
                HideFieldCards()
                ShowUpCards(False)
                DeselectUpCard()
                ShowDeckCards(False)

                'Show Play Button
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD

                'Show Replay
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                cmdTakeScore.Enabled = False
                mnuPause.Enabled = True
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                EndGame = True
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False


                'Hide stuff that impacts gameplay settings
                lblPointsEarned.Visible = False
                lblMessage.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                lblSkipped.Visible = False
                lblOverwrites.Visible = False
                lblRemaining.Visible = False

                'Hide Party Hints
                lblCol1.Visible = False
                lblCol2.Visible = False
                lblCol3.Visible = False
                lblCol4.Visible = False
                lblCol5.Visible = False
                lblRow1.Visible = False
                lblRow2.Visible = False
                lblRow3.Visible = False
                lblRow4.Visible = False
                lblRow5.Visible = False

                'Hide Timer
                TimerBar.Visible = False
                picDecorative1.Visible = False

                'Clear Status Bar
                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Poker Scramble"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusBar.Refresh()

                'Shut Off and Hide Timer
                tmrGameTimer.Enabled = False

                'Show the Splash Screen
                ShowSplashScreen(True)
                ' This path does not check for a high score before returning to the splash screen.
                mnuGameOptions.Enabled = True
                Refresh()
            Else
                'Don't start a new game
                If bGamePausedNow = False And g_bPlayingAGame Then
                    cmdPause_Click(sender, e)
                End If

                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Shows or hides all 52 deck-card images together, one for each card.
    ''' </summary>
    Private Sub ShowDeckCards(Show As Boolean)
        'Show or hide deck cards
        Try
            Deck1.Visible = Show
            Deck2.Visible = Show
            Deck3.Visible = Show
            Deck4.Visible = Show
            Deck5.Visible = Show
            Deck6.Visible = Show
            Deck7.Visible = Show
            Deck8.Visible = Show
            Deck9.Visible = Show
            Deck10.Visible = Show
            Deck11.Visible = Show
            Deck12.Visible = Show
            Deck13.Visible = Show
            Deck14.Visible = Show
            Deck15.Visible = Show
            Deck16.Visible = Show
            Deck17.Visible = Show
            Deck18.Visible = Show
            Deck19.Visible = Show
            Deck20.Visible = Show
            Deck21.Visible = Show
            Deck22.Visible = Show
            Deck23.Visible = Show
            Deck24.Visible = Show
            Deck25.Visible = Show
            Deck26.Visible = Show
            Deck27.Visible = Show
            Deck28.Visible = Show
            Deck29.Visible = Show
            Deck30.Visible = Show
            Deck31.Visible = Show
            Deck32.Visible = Show
            Deck33.Visible = Show
            Deck34.Visible = Show
            Deck35.Visible = Show
            Deck36.Visible = Show
            Deck37.Visible = Show
            Deck38.Visible = Show
            Deck39.Visible = Show
            Deck40.Visible = Show
            Deck41.Visible = Show
            Deck42.Visible = Show
            Deck43.Visible = Show
            Deck44.Visible = Show
            Deck45.Visible = Show
            Deck46.Visible = Show
            Deck47.Visible = Show
            Deck48.Visible = Show
            Deck49.Visible = Show
            Deck50.Visible = Show
            Deck51.Visible = Show
            Deck52.Visible = Show

        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub


    ''' <summary>
    ''' Opens the options dialog preloaded with the current time limit, overwrite and pass
    ''' allowances, and bonus score. On OK it reads the combo box texts back, resizes the timer bar
    ''' and updates the bonus status text. It then shows a notice about custom or default settings
    ''' and finally resumes a game that it paused.
    ''' </summary>
    Private Sub mnuGameOptions_Click(sender As Object, e As EventArgs) Handles mnuGameOptions.Click
        'Show the Options form

        Dim bGamePause As Boolean = bGamePaused
        Dim frmOptions As New frmPokerScrambleOptions

        Try
            ' bGamePause holds the paused state from before this call, so the resume at the end
            ' happens only if the game was running when the menu opened.
            If g_bPlayingAGame And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If

            'Populate the form with the current values
            With frmOptions
                .TimeLimit = intTimeLimit
                .OverWritesAllowed = intAllowedOverwrites
                .SkipsAllowed = intCardSkipsAllowed
                .ScoreForBonus = dScoreforBonus
            End With

            If frmOptions.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Val reads the leading number of each combo box text and gives 0 if there is
                ' none. These values replace the settings directly.
                intTimeLimit = Val(frmOptions.cboTimeLimit.Text)
                intAllowedOverwrites = Val(frmOptions.cboOverwritesAllowed.Text)
                intCardSkipsAllowed = Val(frmOptions.cboCardSkips.Text)
                dScoreforBonus = Val(frmOptions.cboScoreForBonus.Text)

                ' TimerBar.Maximum follows the new limit, so time-up still happens when the
                ' elapsed count equals intTimeLimit.
                TimerBar.Maximum = intTimeLimit
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If

            ' The notices run whether the dialog was accepted or cancelled. Each one has its own
            ' stored flag, read with a default of True, so it keeps appearing until the player
            ' ticks the do-not-show box, which saves False.
            If CheckForDefaultSettings() = False Then
                If GetSetting("ZalbeVan's Game Suite", "Poker Scramble Warnings", "Custom Scoring On", True) Then
                    Dim dlgWarningMessage As New frmCustomizedOptions
                    dlgWarningMessage.lbInfo.Text = My.Resources.strWarningCustomOptions
                    dlgWarningMessage.ShowDialog()

                    If dlgWarningMessage.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Warnings", "Custom Scoring On", False)
                    End If
                    dlgWarningMessage.Dispose()
                End If
            Else
                If GetSetting("ZalbeVan's Game Suite", "Poker Scramble Warnings", "Custom Scoring Off", True) Then
                    Dim dlgWarningMessage As New frmCustomizedOptions
                    dlgWarningMessage.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    dlgWarningMessage.ShowDialog()

                    If dlgWarningMessage.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Poker Scramble Warnings", "Custom Scoring Off", False)
                    End If
                    dlgWarningMessage.Dispose()
                End If
            End If

            ' Resumes play only when a game is active and was not paused before the menu opened.
            If g_bPlayingAGame And bGamePause = False Then
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            ' Errors are only logged. If the failure comes after the pause above, the game stays
            ' paused.
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            frmOptions.Dispose()
        End Try
    End Sub

End Class
