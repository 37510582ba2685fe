Imports System.Math
Imports System.Drawing
Imports System.Media
Imports Microsoft.Office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends a round and decides what comes next. It stops both game timers, adds the time-left and
    ''' full-deck bonuses, then starts round 2, starts the bonus round, or ends the game. Each
    ''' message is shown and then held with MyAPI.Sleep on the UI thread. The Refresh calls are what
    ''' make each label and image repaint before the pause, because no paint messages are handled
    ''' while the thread sleeps.
    ''' </summary>
    Private Sub TakeScore()
        Try
            tmrGameTimer.Enabled = False
            tmrMoveTimer.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            tmrStartBlinkTimer.Enabled = False
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxEyesRight
            picDecorative1.Refresh()
            ' A full TimerBar means the round ran out of time rather than being finished early. In
            ' that case the frown and times-up message are shown for two seconds before any
            ' scoring.
            If TimerBar.Value = intTimeLimit Then
                tmrStartBlinkTimer.Enabled = False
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
                MyAPI.Sleep(2000)
            End If
            ' The time bonus is the unused time units times intTimeRemainingPoints. For example,
            ' with a limit of 300, a bar at 180 and 10 points per unit, the bonus is 120 * 10 =
            ' 1,200. When the bar is at its Maximum, which the options handler sets to
            ' intTimeLimit, nothing is added and this message is skipped.
            If TimerBar.Value <> TimerBar.Maximum Then
                dScore += (intTimeLimit - TimerBar.Value) * intTimeRemainingPoints
                lblMessage.Text = My.Resources.strTimeBonus & ": " & vbNewLine &
                    Format((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                MyAPI.Sleep(2000)
            End If
            ' The deck-completion bonus is paid only when exactly all 52 cards were used this
            ' round. It is added after the time bonus, so both can be paid in the same round.
            If intCardsUsed = 52 Then
                dScore += dDeckCompletionPoints
                lblMessage.Text = My.Resources.strDeckCompletionBonus & ": " & vbNewLine & Format(dDeckCompletionPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Applause, 1)
                MyAPI.Sleep(2000)
            End If
            tmrStartBlinkTimer.Enabled = True
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Refresh()
            ' intRound is incremented before the branch, so the tests below look at the round
            ' about to start. A value of 2 always leads to round 2. A value of 3 leads to the
            ' bonus round only when the score has reached dScoreforBonus. Every other value,
            ' including the end of the bonus round, ends the game.
            intRound += 1%
            If intRound = 2 Then
                Dim NextRoundDlg As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforRound2
                lblMessage.Refresh()
                NextRoundDlg.GameName = "Crazy for Eights"
                NextRoundDlg.ButtonText = My.Resources.strLetsPlayCMD
                NextRoundDlg.Message = My.Resources.strPrepareforRound2
                NextRoundDlg.ShowDialog()
                Me.Refresh()
                ' Rnd with a negative argument reseeds the VB generator. A replay or a reopened
                ' saved game reuses the stored dRnd2Seed, so the generator restarts from the same
                ' seed it used in the original play. A new game instead draws a fresh negative
                ' seed, stores it, and reseeds with it.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(dRnd2Seed)
                Else
                    dRnd2Seed = -Rnd()
                    Rnd(dRnd2Seed)
                End If
                InitializeRound()
                GameDeck.ShuffleDeck(0)
                Deal()
            ElseIf dScore >= dScoreforBonus And intRound = 3 Then
                Dim NextRoundDlg As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()
                NextRoundDlg.GameName = "Crazy for Eights"
                NextRoundDlg.ButtonText = My.Resources.strLetsPlayCMD
                NextRoundDlg.Message = My.Resources.strPrepareforBonusRound
                NextRoundDlg.ShowDialog()
                ' This mirrors the round 2 seeding, but it uses its own dRnd3Seed so that each
                ' round can be reproduced independently.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(dRnd3Seed)
                Else
                    dRnd3Seed = -Rnd()
                    Rnd(dRnd3Seed)
                End If
                InitializeRound()
                GameDeck.ShuffleDeck(0)
                Deal()
            Else
                ' Clearing these flags here means that the next press of the replay command will
                ' not reuse the seeds from this game as if it were a replay.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                cmdPause.Enabled = False
                mnuPause.Enabled = False
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                lblMessage.Text = My.Resources.strGameOver
                lblMessage.Refresh()
                ' CheckForHighScore is given the final score, truncated to Long, along with
                ' whether the default settings are in effect. Only when it returns True does the
                ' top-score label update from HighScores.Score(0) and the high-score dialog open.
                ' Otherwise the game-over message is held for two seconds.
                If CheckForHighScore(CLng(dScore), CheckForDefaultSettings()) = True Then
                    lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
                    Dim HighScoreDlg As New frmHighScores
                    HighScoreDlg.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    HighScoreDlg.CurrentGameName = "Crazy for Eights"
                    HighScoreDlg.ShowDialog()
                Else
                    MyAPI.Sleep(2000)
                End If
                HideUpCards()
                ShowDeckCards(False)
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblTimeRemaining.Visible = False
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                lblMoveTimer.Visible = False
                lblMoveTimerValue.Visible = False
                lblMessage.Visible = False
                MoveBar.Visible = False
                Me.lbl100.Visible = False
                Me.lbl200.Visible = False
                Me.lbl500.Visible = False
                TimerBar.Visible = False
                Me.Refresh()
                picDecorative1.Visible = False
                Me.ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
            End If
            statusTimerInfo.Text = ""
            StatusBar.Refresh()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored here as well, so a failure part way through scoring does not
            ' leave the wait cursor showing. The failure is only logged, so the round state may be
            ' left partly updated.
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Resets the board and controls for a new round. TakeScore calls it before shuffling and
    ''' dealing. It does not touch dScore, so scores carry over from round to round.
    ''' </summary>
    Private Sub InitializeRound()
        Try
            ' Rounds 1 and 2 show their number, while any round from 3 on is labelled as the bonus
            ' round.
            If intRound < 3 Then
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If
            lblMessage.Visible = False
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False
            lblRound.Visible = True
            lblHighScore.Visible = True
            lblScore.Visible = True
            lblRemaining.Text = My.Resources.strCardsUsed & ": 0"
            lblRemaining.Visible = True
            '''Move Timer Stuff
            MoveBar.Maximum = intHighMoveTimerValue
            ' The move bar counts up from its lower limit. Its label starts out showing the upper
            ' limit.
            MoveBar.Minimum = intLowMoveTimerValue
            MoveBar.Value = MoveBar.Minimum
            lblMoveTimerValue.Text = MoveBar.Maximum.ToString
            lblMoveTimerValue.Visible = True
            lblMoveTimer.Text = My.Resources.strMoveTimer
            lblMoveTimer.Visible = True
            ' Assigning integers to Text relies on implicit conversion to String.
            lbl500.Text = 500
            lbl200.Text = 200
            lbl100.Text = 100
            lbl500.Visible = True
            lbl200.Visible = True
            lbl100.Visible = True
            DeselectUpCards()
            ClearTags()
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True
            ' Opening and saving files are disabled while a round is in play. They are enabled
            ' again in TakeScore at game over and in EndGame.
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False
            ' The cards-used count and the game timer bar both restart at zero. TakeScore reads
            ' both of them to work out the deck and time bonuses.
            intCardsUsed = 0
            bGamePaused = False
            MoveBar.Visible = True
            TimerBar.Visible = True
            lblTimeRemaining.Visible = True
            TimerBar.Value = 0
            UpdateDeckCardImage()
            UpCard1.Image = My.Resources.PhydeauxEmpty
            UpCard2.Image = My.Resources.PhydeauxEmpty
            UpCard3.Image = My.Resources.PhydeauxEmpty
            UpCard4.Image = My.Resources.PhydeauxEmpty
            UpCard5.Image = My.Resources.PhydeauxEmpty

            UpCard1.Visible = True
            UpCard2.Visible = True
            UpCard3.Visible = True
            UpCard4.Visible = True
            UpCard5.Visible = True

            Pile1.Image = My.Resources.PhydeauxEmpty
            Pile2.Image = My.Resources.PhydeauxEmpty
            Pile3.Image = My.Resources.PhydeauxEmpty

            Pile1.Visible = True
            Pile2.Visible = True
            Pile3.Visible = True

            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdPause.Enabled = True
            mnuPause.Enabled = True
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD
            Me.Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Shows the current deck design image on the given card box. The box is repainted immediately
    ''' and then held for 10 ms, so a run of calls looks like cards being dealt one after another.
    ''' </summary>
    Private Sub DealACard(ByVal CardToDeal As PictureBox)
        Try
            Const DealTimePause As Integer = 10
            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True
            CardToDeal.Refresh()
            MyAPI.Sleep(DealTimePause)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealACard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the check mark and g_bPlaySounds together. The new state is saved as "True" or
    ''' "False" through VB's SaveSetting, so the next run can restore it.
    ''' </summary>
    Private Sub mnuPlaySounds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlaySounds.Click
        Try
            If mnuPlaySounds.Checked = True Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(mnuPlaySounds.Checked))
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Starts one blink of the mascot. The end-blink timer is armed to restore the open-eyes image.
    ''' This timer is given a new interval from GetRandomNumber, bounded by 2000 and 10000 ms, so
    ''' blinks come at irregular gaps.
    ''' </summary>
    Private Sub tmrBlinkTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStartBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        tmrEndBlinkTimer.Enabled = True
        tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(2000, 10000, 0))
    End Sub
    ''' <summary>
    ''' Ends the blink and disables itself, so each blink lasts one interval of this timer.
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        tmrEndBlinkTimer.Interval = intDefaultTimeRemainingPoints
    End Sub
    ''' <summary>
    ''' Asks whether to abandon the game in progress and returns True only when the player confirms.
    ''' A game that is still running is paused before the question is asked. bPaused records whether
    ''' it was already paused, so that on No only a pause made here is undone. The function returns
    ''' False on No and also when an exception is logged.
    ''' </summary>
    Private Function EndGame(ByVal sender As Object, ByVal e As System.EventArgs) As Boolean
        Try
            Dim bPaused As Boolean
            EndGame = False
            bPaused = False
            If bGamePaused = False Then
                cmdPause_Click(sender, e)
            Else
                bPaused = True
            End If
            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()
            Select Case MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Crazy for Eights")
                Case MsgBoxResult.Yes
                    ClearTags()
                    HideUpCards()
                    DeselectUpCards()
                    DeselectPileCards()
                    ShowDeckCards(False)
                    cmdPlay.Text = My.Resources.strPlayCMD
                    mnuPlay.Text = My.Resources.strPlayCMD
                    mnuPause.Text = My.Resources.strReplayCMD
                    cmdPause.Text = My.Resources.strReplayCMD
                    cmdPause.Enabled = True
                    mnuPause.Enabled = True
                    mnuSaveFile.Enabled = True
                    mnuOpenFile.Enabled = True
                    EndGame = True

                    g_bPlayingAGame = False
                    bOpenedSavedGame = False
                    bReplay = False
                    lblMessage.Visible = False
                    lblTimeRemaining.Visible = False
                    lblRound.Visible = False
                    lblRemaining.Visible = False
                    lblMoveTimerValue.Visible = False
                    lblMoveTimer.Visible = False
                    lbl500.Visible = False
                    lbl200.Visible = False
                    lbl100.Visible = False
                    MoveBar.Visible = False
                    MoveBar.Value = MoveBar.Minimum
                    TimerBar.Visible = False
                    picDecorative1.Visible = False
                    statusMakeBonus.Text = My.Resources.strWelcomeTo & " Crazy for Eights"
                    statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                    statusTimerInfo.Text = ""
                    StatusBar.Refresh()
                    tmrGameTimer.Enabled = False
                    Me.ShowSplashScreen(True)
                    mnuGameOptions.Enabled = True
                    Me.Refresh()
                Case Else
                    ' The game is resumed only if this function paused it and a game is still
                    ' marked as in play.
                    If bPaused = False And g_bPlayingAGame = True Then
                        cmdPause_Click(sender, e)
                    End If
                    tmrStartBlinkTimer.Enabled = True
                    picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                    picDecorative1.Refresh()
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function
    ''' <summary>
    ''' Shows or hides all 52 deck card boxes in one call. Game over and EndGame use it to clear the
    ''' board.
    ''' </summary>
    Private Sub ShowDeckCards(ByVal Show As Boolean)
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
    ''' Opens the options dialog, with the game paused while it is up. bPausedAlready is taken
    ''' before any pausing, so the game is resumed at the end only if the player was not already
    ''' paused.
    ''' </summary>
    Private Sub mnuGameOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGameOptions.Click
        Dim bPausedAlready As Boolean = bGamePaused
        Dim GameOptionsDlg As New frmCrazyForEightsOptions
        Try
            If g_bPlayingAGame = True And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If
            GameOptionsDlg.TimeLimit = intTimeLimit
            GameOptionsDlg.UpperMoveLimit = intHighMoveTimerValue
            GameOptionsDlg.LowerMoveLimit = intLowMoveTimerValue
            GameOptionsDlg.RemainingTimeBonus = intTimeRemainingPoints
            GameOptionsDlg.ScoreForBonus = CLng(dScoreforBonus)
            GameOptionsDlg.DeckCompletionBonus = CInt(dDeckCompletionPoints)
            ' The new values are read as combo box text through Val, which parses any leading
            ' number and gives 0 for text that does not start with one. A value too large for CInt
            ' throws, and the exception is logged by the Catch below with the remaining
            ' assignments skipped. The settings take effect immediately, including
            ' TimerBar.Maximum during a round in progress.
            If GameOptionsDlg.ShowDialog = DialogResult.OK Then
                intTimeLimit = CInt(Val(GameOptionsDlg.cboTimeLimitScore.Text))
                intHighMoveTimerValue = CInt(Val(GameOptionsDlg.cboHighMoveTimer.Text))
                intLowMoveTimerValue = CInt(Val(GameOptionsDlg.cboLowMoveTimer.Text))
                intTimeRemainingPoints = CInt(Val(GameOptionsDlg.cboTimeBonus.Text))
                dScoreforBonus = Val(GameOptionsDlg.cboBonusRoundScore.Text)
                dDeckCompletionPoints = Val(GameOptionsDlg.cboDeckCompletion.Text)
                TimerBar.Maximum = intTimeLimit
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " &
                    My.Resources.strMakeXForBonus2
            End If
            ' This check runs whether the dialog was accepted or cancelled. Custom settings
            ' trigger one warning and default settings trigger another. Each warning can be
            ' switched off for good by its do-not-show box. A missing saved value reads as True,
            ' so a warning is shown until the player turns it off.
            If CheckForDefaultSettings() = False Then
                If CBool(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring On", CStr(True))) = True Then
                    Dim WarningDlg As New frmCustomizedOptions
                    WarningDlg.lbInfo.Text = My.Resources.strWarningCustomOptions
                    WarningDlg.ShowDialog()
                    If WarningDlg.chkDoNotShow.Checked = True Then SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring On", CStr(False))
                    WarningDlg.Dispose()
                End If
            Else
                If CBool(GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring Off", CStr(True))) = True Then
                    Dim WarningDlg As New frmCustomizedOptions
                    WarningDlg.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    WarningDlg.ShowDialog()
                    If WarningDlg.chkDoNotShow.Checked = True Then SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "Custom Scoring Off", CStr(False))
                    WarningDlg.Dispose()
                End If
            End If
            If g_bPlayingAGame = True And bPausedAlready = False Then
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            GameOptionsDlg.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the selection highlight from all five up cards by resetting the three properties
    ''' used to show it: border, back color and padding.
    ''' </summary>
    Private Sub DeselectUpCards()
        Try
            UpCard1.BorderStyle = BorderStyle.None
            UpCard1.BackColor = Color.Transparent
            UpCard1.Padding = New Padding()
            UpCard2.BorderStyle = BorderStyle.None
            UpCard2.BackColor = Color.Transparent
            UpCard2.Padding = New Padding()
            UpCard3.BorderStyle = BorderStyle.None
            UpCard3.BackColor = Color.Transparent
            UpCard3.Padding = New Padding()
            UpCard4.BorderStyle = BorderStyle.None
            UpCard4.BackColor = Color.Transparent
            UpCard4.Padding = New Padding()
            UpCard5.BorderStyle = BorderStyle.None
            UpCard5.BackColor = Color.Transparent
            UpCard5.Padding = New Padding()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DeselectUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Does the same as DeselectUpCards, but for the three pile boxes. EndGame calls both so that
    ''' no selection outlives the game.
    ''' </summary>
    Private Sub DeselectPileCards()
        Try
            Pile1.BorderStyle = BorderStyle.None
            Pile1.BackColor = Color.Transparent
            Pile1.Padding = New Padding()
            Pile2.BorderStyle = BorderStyle.None
            Pile2.BackColor = Color.Transparent
            Pile2.Padding = New Padding()
            Pile3.BorderStyle = BorderStyle.None
            Pile3.BackColor = Color.Transparent
            Pile3.Padding = New Padding()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DeselectPileCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    Private Sub UpCard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpCard1.MouseEnter, UpCard2.MouseEnter, UpCard3.MouseEnter, _
    UpCard4.MouseEnter, UpCard5.MouseEnter
        Try
            ' sender is an Object, so Tag and Cursor are late-bound. In VB's string comparison a
            ' Tag of Nothing counts as equal to "". The hand cursor therefore appears only over a
            ' card with a non-empty tag while the game is not paused.
            If sender.tag <> "" And bGamePaused = False Then
                sender.cursor = Cursors.Hand
            Else
                sender.cursor = Cursors.Default
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpCard_MouseEnter: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
