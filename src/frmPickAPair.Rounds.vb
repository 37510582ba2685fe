Option Explicit On

Imports System.Threading
Imports System.Math
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Constants
Imports Microsoft.Office.Interop

Imports CybeRix.Functions_Library
Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Dialog_Boxes

Partial Public Class frmPickAPair
    Inherits System.Windows.Forms.Form

#Region "843 Subs and Functions"

    ''' <summary>
    ''' Ends the current round and scores it. Each bonus is added to dScore in a fixed order: time
    ''' left, runs, pairs, cards left in the deck, then a cleared field. Each one is shown in
    ''' lblMessage with a tone and a two-second pause. intRound then advances, and the code deals
    ''' round 2, deals the bonus round or ends the game. tmrGameTimer_Tick calls it when TimerBar
    ''' reaches its Maximum.
    ''' </summary>
    Private Sub TakeScore()
        Try
            'We have a pair or a run or both.
            tmrGameTimer.Enabled = False 'Stop the timer.

            ' The wait cursor stays on through the blocking pauses below and is restored at the
            ' end and in the Catch.
            Cursor = Cursors.WaitCursor
            ' Both blink timers are stopped before picDecorative1 is set by hand.
            ' tmrStartBlinkTimer is switched back on after the tally.
            tmrStartBlinkTimer.Enabled = False
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxEyesRight
            picDecorative1.Refresh()

            ' Hiding every deck card leaves only the field cards being scored in view.
            ShowDeckCards(False)  'Hide all the deck cards.
            'Let the user see what cards she is taking score on.
            Refresh()
            'Show time bonus if any remains.
            'If the timer has run out, tell the user.
            If TimerBar.Value = TimerBar.Maximum Then
                ' This branch only announces the expired timer; the time-bonus block below is
                ' skipped by the opposite test, so no time bonus is added.
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                'The timer has run out. 
                lblMessage.Text = My.Resources.strTimesUp
                lblMessage.Visible = True
                lblMessage.Refresh()
                statusTimerInfo.Text = My.Resources.strTimeHasExpired
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_RoundOver, 1)
                'When the timer has expired no time bonus score is earned.
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
                tmrStartBlinkTimer.Enabled = True
                ' Sleep blocks the UI thread, so no paint messages are handled during the pause.
                ' That is why every changed control is Refresh()ed before each Sleep.
                MyAPI.Sleep(2000)

                'No time bonus is a 0.
            End If

            ' The bonus is the time left, measured from intTimeLimit, times
            ' intTimeRemainingPoints. For example, intTimeLimit 120, TimerBar.Value 90 and 10
            ' points gives (120 - 90) * 10 = 300.
            If TimerBar.Value <> TimerBar.Maximum Then
                lblTimeRemaining.ForeColor = Color.White
                lblTimeRemaining.Refresh()
                ' dScore is never reset in this method, so it carries the total across rounds.
                dScore = dScore + ((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints) 'Time is remaining.
                lblMessage.Text = My.Resources.strTimeBonus & ": " & Format((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                MyAPI.Sleep(2000)
                lblTimeRemaining.ForeColor = Color.Lime
                lblTimeRemaining.Refresh()
            End If

            'Show how many runs you got if any.
            If intRunCounter > 0 Then
                ' Each counted label turns white while its bonus is shown and goes back to lime
                ' afterwards.
                lblRuns.ForeColor = Color.White
                lblRuns.Refresh()
                ' Each run is worth a flat intRunPoints; for example, 3 runs at 50 points adds
                ' 150.
                dScore = dScore + (intRunCounter * intRunPoints) 'Run(s) were found.
                lblMessage.Text = My.Resources.strRunScore & ": " & Format(intRunCounter * intRunPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                MyAPI.Sleep(2000)
                ' Only the label is zeroed here. intRunCounter itself is reset by InitializeRound
                ' when the next round starts.
                lblRuns.Text = My.Resources.strRuns & ": 0"
                lblRuns.ForeColor = Color.Lime
                lblRuns.Refresh()
                'No need to wait.
            End If

            If intPairCounter > 0 Then
                lblPairs.ForeColor = Color.White
                lblPairs.Refresh()
                ' Pairs are scored the same way as runs: for example, 4 pairs at 20 points adds
                ' 80. The label is zeroed afterwards and the counter is left for InitializeRound.
                dScore = dScore + (intPairCounter * intPairPoints) 'Pair(s) were found.
                lblMessage.Text = My.Resources.strPairScore & " : " & Format(intPairCounter * intPairPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                MyAPI.Sleep(2000)
                lblPairs.Text = My.Resources.strPairs & ": 0"
                lblPairs.ForeColor = Color.Lime
                lblPairs.Refresh()
                'No need to wait.
            End If
            ' CurrentCard.CardNumber is treated as the position reached in the 52-card deck, and
            ' each card not yet reached earns intCardRemainingPoints. For example, CardNumber 40
            ' gives 12 cards. A value of 52 or more skips the bonus.
            If GameDeck.CurrentCard.CardNumber < 52 Then
                lblRemaining.ForeColor = Color.White
                lblRemaining.Refresh()
                dScore = dScore + ((52 - GameDeck.CurrentCard.CardNumber) * intCardRemainingPoints)
                lblMessage.Text = My.Resources.strCardsUsedBonus & ": " & Format((52 - GameDeck.CurrentCard.CardNumber) * intCardRemainingPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                MyAPI.Sleep(2000)
                lblRemaining.Text = My.Resources.strCards & ": 0"
                lblRemaining.ForeColor = Color.Lime
                lblRemaining.Refresh()
                'No need to wait.
            End If

            ' Clearing the field earns one flat dFieldCompletionBonus, signalled by applause
            ' instead of the usual tone.
            If CompletedField() Then
                dScore = dScore + dFieldCompletionBonus 'All field cards have been selected.
                lblMessage.Text = My.Resources.strClearedUpperFieldBonus & ": " & Format(dFieldCompletionBonus, "#,###,###")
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

            ' Rounds follow this path. After round 1, intRound becomes 2 and round 2 is always
            ' dealt. After round 2 it becomes 3, and the bonus round is dealt only when dScore has
            ' reached dScoreforBonus. Otherwise, or after the bonus round when intRound becomes 4,
            ' the game-over branch runs.
            intRound = intRound + 1
            If intRound = 2 Then
                ' The next-round dialog is modal, so the deal below waits until the player
                ' dismisses it.
                Dim frm As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforRound2
                lblMessage.Refresh()
                frm.GameName = "Pick a Pair"
                frm.ButtonText = My.Resources.strLetsPlayCMD
                frm.Message = My.Resources.strPrepareforRound2
                frm.ShowDialog()

                Refresh()
                ' Rnd with a negative argument reseeds the generator, so the same Rnd sequence
                ' follows each time that seed is used. A replay or an opened saved game reuses the
                ' stored dRnd2Seed. A new game first draws a seed from Rnd, negates it and keeps
                ' it in dRnd2Seed so the round can be repeated later.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(dRnd2Seed)
                Else
                    dRnd2Seed = -Rnd()
                    Rnd(dRnd2Seed)
                End If

                ' InitializeRound resets the per-round counters, labels and TimerBar. It must run
                ' before the shuffle and deal and after intRound has been advanced, because it
                ' reads intRound for the round label.
                InitializeRound()

                GameDeck.ShuffleDeck(0)
                Deal()

            ElseIf dScore >= dScoreforBonus And intRound = 3 Then 'Prepare to see if you get to play the bonus round.
                Dim frm As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()
                frm.GameName = "Pick a Pair"
                frm.ButtonText = My.Resources.strLetsPlayCMD
                frm.Message = My.Resources.strPrepareforBonusRound
                frm.ShowDialog()

                If bReplay = True Or bOpenedSavedGame = True Then
                    ' The bonus round uses its own stored seed, dRnd3Seed, in the same way as
                    ' dRnd2Seed, so a replay reproduces this round separately from round 2.
                    Rnd(dRnd3Seed)
                Else
                    'This should only execute one time if bReplay and bOpenedSavedGame are False.
                    dRnd3Seed = -Rnd()
                    Rnd(dRnd3Seed)
                End If

                InitializeRound()

                GameDeck.ShuffleDeck(0)
                Deal()

            Else
                ' Clearing these flags means the next game draws fresh seeds instead of reusing
                ' the stored ones. Save and Open are enabled again only once no round is in
                ' progress.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                cmdPause.Enabled = False
                mnuPause.Enabled = False
                cmdTakeScore.Enabled = False
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                lblMessage.Text = My.Resources.strGameOver
                lblMessage.Refresh()

                ' The score is converted to Long for the high-score check. When it qualifies, the
                ' top-score label is refreshed from HighScores.Score(0) and the high-score dialog
                ' is shown modally. Otherwise there is just a pause before the board is cleared.
                If CheckForHighScore(CLng(dScore), CheckForDefaultSettings()) Then
                    lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")

                    Dim frm As New frmHighScores
                    frm.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    frm.CurrentGameName = "Pick a Pair"
                    frm.ShowDialog()
                Else
                    MyAPI.Sleep(2000)
                End If

                ' These steps return the form to its idle state, the same one EndGame leaves after
                ' a confirmed quit: the cards and round labels are hidden and the splash screen is
                ' shown.
                HideFieldCards()
                ShowDeckCards(False)
                ShowUpCards(False)
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblPairs.Visible = False
                lblRuns.Visible = False
                lblTimeRemaining.Visible = False
                ' Play goes back to starting a game, and Pause becomes Replay, which stays enabled
                ' so the finished game can be played again.
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                lblMessage.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False
                picBackGroundImage.Visible = False
                ShowSplashScreen(True)
                Refresh()
                mnuGameOptions.Enabled = True
            End If

            ' The status text is cleared on every path, whichever branch ran above.
            statusTimerInfo.Text = ""
            StatusBar.Refresh()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the board for the round in intRound. It shows the round and score labels, zeroes
    ''' the per-round counters and card counts, hides the field and up cards, and restarts TimerBar
    ''' from zero. dScore is left untouched so the total carries over.
    ''' </summary>
    Private Sub InitializeRound()
        Try
            'Display the current round of the game being played.
            If intRound < 3 Then
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If
            HideFieldCards()

            lblMessage.Visible = False
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False
            lblRound.Visible = True

            ' Runs and pairs count per round only, while dScore keeps the whole game's total.
            intRunCounter = 0
            intPairCounter = 0
            lblPairs.Text = My.Resources.strPairs & ": 0"
            lblRuns.Text = My.Resources.strRuns & ": 0"
            lblPairs.Visible = True
            lblRuns.Visible = True
            lblHighScore.Visible = True
            lblScore.Visible = True

            ' A new round always starts from the full 52 cards.
            lblRemaining.Text = My.Resources.strCards & ": 52"
            lblRemaining.Visible = True

            ' UpCard1 is cleared by hand after DeselectUpCards, using the same three settings as
            ' DeselectUpCard.
            DeselectUpCards()
            UpCard1.BorderStyle = BorderStyle.None
            UpCard1.BackColor = Color.Transparent
            UpCard1.Padding = New Windows.Forms.Padding 'Set it back to plain.

            ClearTags()

            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True
            ' Open and Save stay disabled while a round is in play. TakeScore's game-over branch
            ' and a confirmed EndGame enable them again.
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False
            intCardsUsed = 0
            intCurrentUpCardCount = 0
            bGamePaused = False
            ShowUpCards(False)
            UpCard1.Visible = False

            If bShowBackgroundImage = True Then
                picBackGroundImage.Visible = True
            End If
            TimerBar.Visible = True
            lblTimeRemaining.Visible = True
            ' Putting TimerBar back to 0 restarts the countdown shown as intTimeLimit -
            ' TimerBar.Value.
            TimerBar.Value = 0
            UpdateDeckCardImage()
            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdPause.Enabled = True
            cmdTakeScore.Enabled = True
            mnuPause.Enabled = True
            ' During a round the Play button acts as End Game.
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD
            Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows one dealt card face down, using the deck's current design image. The 10 ms pause after
    ''' the Refresh lets each card appear in turn, so a run of calls looks like a deal.
    ''' </summary>
    Private Sub DealACard(ByVal CardToDeal As PictureBox)
        Try
            Dim intSwitch As Integer = 10
            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True
            CardToDeal.Refresh()
            MyAPI.Sleep(intSwitch)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealACard: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Flips the menu check and copies it into g_bPlaySounds, which every sound call tests. The
    ''' choice is then stored with SaveSetting so it persists between sessions.
    ''' </summary>
    Private Sub mnuPlaySounds_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPlaySounds.Click
        Try
            If mnuPlaySounds.Checked = True Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = mnuPlaySounds.Checked
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = mnuPlaySounds.Checked
            End If
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(mnuPlaySounds.Checked))
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Resets UpCard1's selection look: no border, transparent background and default padding.
    ''' </summary>
    Public Sub DeselectUpCard()
        UpCard1.BorderStyle = BorderStyle.None
        UpCard1.BackColor = Color.Transparent
        UpCard1.Padding = New Windows.Forms.Padding 'Set it back to plain.
    End Sub

    ''' <summary>
    ''' Shows or hides Upcard2 through UpCard29 together. UpCard1 is left alone because callers set
    ''' its visibility separately.
    ''' </summary>
    Private Sub ShowUpCards(ByVal ShowMe As Boolean)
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
            Upcard12.Visible = ShowMe
            Upcard13.Visible = ShowMe
            Upcard14.Visible = ShowMe
            Upcard15.Visible = ShowMe
            Upcard16.Visible = ShowMe
            Upcard17.Visible = ShowMe
            Upcard18.Visible = ShowMe
            Upcard19.Visible = ShowMe
            Upcard20.Visible = ShowMe
            Upcard21.Visible = ShowMe
            Upcard22.Visible = ShowMe
            Upcard23.Visible = ShowMe
            Upcard24.Visible = ShowMe
            Upcard25.Visible = ShowMe
            Upcard26.Visible = ShowMe
            Upcard27.Visible = ShowMe
            Upcard28.Visible = ShowMe
            UpCard29.Visible = ShowMe
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowUpCards: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Advances the countdown and colours the time label. When the time runs out it hands off to
    ''' TakeScore, which stops this timer first, so it is not entered again.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGameTimer.Tick
        Try
            ' z is Static, so it keeps counting across ticks and across rounds. TimerBar moves one
            ' step on every even z, which means one step per two ticks: z = 1 gives no step, z = 2
            ' gives a step, z = 3 gives none.
            Static z As Integer = 1
            If z Mod 2 = 0 Then TimerBar.Value = TimerBar.Value + 1
            z = z + 1
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString

            ' Select Case takes the first matching case, tested against the time left. Below 15
            ' the label alternates between red and white on each tick. From 15 to 30 it is yellow,
            ' and above 30 it is lime.
            Select Case intTimeLimit - TimerBar.Value
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red
                        ' The tick sound plays only on the red half of the blink and only while
                        ' some time is left.
                        If intTimeLimit - TimerBar.Value > 0 Then
                            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                        End If
                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone
                Case Is = 14
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, 1)
                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime
            End Select

            ' Expiry is tested against TimerBar.Maximum, while the countdown text uses
            ' intTimeLimit. TakeScore uses the same Maximum test to decide whether a time bonus is
            ' earned.
            If TimerBar.Value = TimerBar.Maximum Then

                lblTimeRemaining.Text = My.Resources.strTime & ": 0"
                lblTimeRemaining.Refresh()
                TakeScore()

            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Asks whether to abandon the game in progress. It returns True only when the player answers
    ''' Yes and the board has been reset to idle. It returns False on No or on an exception.
    ''' </summary>
    Private Function EndGame(ByVal sender As System.Object, ByVal e As System.EventArgs) As Boolean
        Dim bReply As Boolean = False
        Try
            Dim bGamePausedStatus As Boolean = False
            bReply = False
            ' The game is paused through cmdPause_Click while the question is open.
            ' bGamePausedStatus records whether it was already paused, so that on No only a pause
            ' made here is undone.
            If bGamePaused = False Then
                'Pause the game.
                cmdPause_Click(sender, e)
            Else
                bGamePausedStatus = True
            End If

            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()
            ' On Yes, the cards are cleared, Play and Replay are set up as after a finished game,
            ' the seed flags are reset and the game timer is stopped.
            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, vbQuestion + vbYesNo, "Pick a Pair") = vbYes Then
                ClearTags()
                HideFieldCards()
                ShowUpCards(False)
                DeselectUpCards()
                DeselectUpCard()
                ShowDeckCards(False)
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                cmdTakeScore.Enabled = False
                mnuPause.Enabled = True
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                bReply = True
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                lblMessage.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                lblPairs.Visible = False
                lblRuns.Visible = False
                lblRemaining.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False

                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Pick a Pair"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusBar.Refresh()

                picBackGroundImage.Visible = False
                ' The game timer is switched off explicitly here because this path skips
                ' TakeScore.
                tmrGameTimer.Enabled = False

                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
                Refresh()

            Else
                ' cmdPause_Click is called a second time only when this function made the pause
                ' and a game is still marked as playing, so a game the player had paused stays
                ' paused.
                If bGamePausedStatus = False And g_bPlayingAGame = True Then
                    cmdPause_Click(sender, e)
                End If

                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message) : oLogWriter.Flush()
        End Try
        Return bReply
    End Function

    ''' <summary>
    ''' Sets the visibility of all 52 deck card boxes, Deck1 through Deck52, at once. TakeScore
    ''' passes False to clear them before scoring.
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
            oLogWriter.WriteLine("Error in ShowDeckCards: " & ex.Message) : oLogWriter.Flush()
        End Try
    End Sub

#End Region


End Class
