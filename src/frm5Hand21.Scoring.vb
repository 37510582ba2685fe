Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports System.Media
Imports CybeRix.Functions_Library
Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every tick while a round is live. The bar, the bonus and the countdown advance only on
    ''' every second tick; the colour and sound warnings update on every tick. The Static counter
    ''' keeps its value across ticks and across rounds, so a new round's first advance may come on
    ''' its first or its second tick.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGameTimer.Tick
        'This timer tracks the countdown for each card.
        'With the timer set to an interval of 500, the timer activates twice per second.
        'But, the time bonus decreases by the minute. So, it is decreased every other
        'timer tick to simulate the timer activating once per second. It's unfortunate,
        'but that is why these games slow down when not executed through the IDE.
        Static c As Integer = 1

        Try
            ' c starts at 1, so the very first tick only refreshes the countdown text. The bar
            ' moves one step on counts 2, 4, 6 and so on.
            If c Mod 2 = 0 Then
                ' The expression simplifies to High - (High - Low) / TimeLimit * (TimerBar.Value +
                ' 1). It therefore falls by an equal step per bar step and reaches the low bonus
                ' on the last step before time runs out. For example, with a high of 300, a low of
                ' 100 and a limit of 100, the step is 2. At bar 0 the bonus is 298; at bar 99 it
                ' is 100.
                intTimeBonus = intTimeBonusHigh + intTimeBonusLow - ((intTimeBonusHigh - intTimeBonusLow) / intTimeLimit * TimerBar.Value + intTimeBonusLow) - (intTimeBonusHigh - intTimeBonusLow) / intTimeLimit
                lblTimeBonus.Text = My.Resources.strTimeBonus & vbNewLine & intTimeBonus.ToString
                lblTimeBonus.Refresh()

                ' This must run after the bonus is computed, so the bonus always reflects the step
                ' just taken. On the step where the bar reaches intTimeLimit, the zero check below
                ' ends the round.
                TimerBar.Value = TimerBar.Value + 1
            End If
            c = c + 1
            ' Seconds left, shown on every tick even when the bar did not move.
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString

            ' Warning colours depend on the seconds left. Under 15 the label flashes between red
            ' and lime on every half-second tick. From 15 to 30 it turns yellow, and above that it
            ' stays lime.
            Select Case intTimeLimit - TimerBar.Value
                Case Is < 15
                    ' The toggle makes the flash. The tick sound plays only on the red phase, so
                    ' it sounds about once per second.
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
                    Else
                        lblTimeRemaining.ForeColor = System.Drawing.Color.Red
                        If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, MyAPI.SND_ASYNC)
                    End If
                    Me.statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone

                Case 14
                    lblTimeRemaining.ForeColor = System.Drawing.Color.Red
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tick, MyAPI.SND_ASYNC)

                Case Is <= 30
                    lblTimeRemaining.ForeColor = System.Drawing.Color.Yellow
                    Me.statusTimerInfo.Text = My.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = System.Drawing.Color.Lime
            End Select

            'If the TimeLimit = true time elapsed, then take score. 
            If intTimeLimit - TimerBar.Value = 0 Then
                ' When the bar has used the whole limit, the round ends exactly as if the player
                ' took the score. TakeScore turns this timer off first, so no later tick fires for
                ' this round.
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_RoundOver, MyAPI.SND_ASYNC)
                lblTimeRemaining.Text = My.Resources.strTime & ": " & "0"
                lblTimeRemaining.Refresh()
                TakeScore()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

	''' <summary>
	''' This is the single hand-off point for finishing a round. It stops the clock, hides the up
	''' cards and the shoe, and banks the points through GiveScore. Then it either prepares the next
	''' round or, when no round is left, runs the game-over and high-score path.
	''' </summary>
	Private Sub TakeScore()
		'This routines is executed when:
		'  1.  Play clicks the command to take the score.
		'  2.  All 48 cards are drawn.
		'  3.  Time runs out
		'  4.  Card value reaches 105 (instant win)
        Try
            ' The timer is stopped first so a pending tick cannot call TakeScore again while the
            ' dialogs below are open.
            tmrGameTimer.Enabled = False
            statusTimerInfo.Text = ""

            UpCard1.Visible = False
            UpCard2.Visible = False
            UpCard3.Visible = False
            UpCard4.Visible = False
            UpCard5.Visible = False
            UpCard6.Visible = False
      
            'Hide the cards from the shoe display
            ShowDeckCards(False)
            Me.Refresh()

            ' GiveScore adds this round's points to dScore. It must run before the branch below,
            ' because the bonus-round test reads the updated dScore.
            GiveScore()

            If intRound = 1 Then
                Dim frmNextRnd As New frmNextRound
                Me.lblMessage.Text = My.Resources.strPrepareforRound2
                Me.lblMessage.Refresh()
                frmNextRnd.GameName = "5 Hand 21"
                frmNextRnd.ButtonText = My.Resources.strLetsPlayCMD
                frmNextRnd.Message = My.Resources.strPrepareforRound2
                ' ShowDialog is modal, so the next round is not built until the player closes this
                ' form.
                frmNextRnd.ShowDialog()
                Me.lblMessage.Visible = False
                '===Check in player would like to continue.
                InitializeRound()
                ' A negative argument to Rnd reseeds Visual Basic's generator with that value. The
                ' stored seed therefore reproduces the same card sequence when replaying or
                ' reopening a game. A fresh game draws a new negative seed and keeps it in
                ' dRnd2Seed so it can be reused later.
                If bReplay = True Or bOpenedSavedGame = True Then
                    'Static Rnd2Seed is assigned and therefore replay will play same cards. 
                    Rnd(dRnd2Seed)
                Else
                    ''Add a static 2nd Rnd Seed to vary game-to-game play
                    dRnd2Seed = -Rnd()
                    Rnd(dRnd2Seed)
                End If
                ' The shuffle must follow the reseed so that it consumes the seeded sequence. Deal
                ' then lays out cards from the shuffled deck.
                GameDeck.ShuffleDeck(0) 'When ShuffleDeck procedure passed no args, it defaults to 0.
                Deal()
            ElseIf intRound = 2 Then

                Dim frmNextRnd As New frmNextRound
                Me.lblMessage.Text = My.Resources.strPrepareforRound3
                Me.lblMessage.Refresh()
                frmNextRnd.GameName = "5 Hand 21"
                frmNextRnd.ButtonText = My.Resources.strLetsPlayCMD
                frmNextRnd.Message = My.Resources.strPrepareforRound3
                frmNextRnd.ShowDialog()
                Me.lblMessage.Visible = False
                '===Check in player would like to continue.
                InitializeRound()
                ' Same seeding pattern as round 2, using the third-round seed dRnd3Seed.
                If bReplay = True Or bOpenedSavedGame = True Then
                    'Static Rnd3Seed is assigned and therefore replay will play same cards. 
                    Rnd(dRnd3Seed)
                Else
                    ''Add a static 3rd Rnd Seed to vary game-to-game play
                    dRnd3Seed = -Rnd()
                    Rnd(dRnd3Seed)
                End If
                GameDeck.ShuffleDeck(0) 'When ShuffleDeck procedure passed no args, it defaults to 0.
                Deal()
            ElseIf dScore >= dScoreforBonus And intRound = 3 Then

                Dim frmNextRnd As New frmNextRound
                Me.lblMessage.Text = My.Resources.strPrepareforBonusRound
                Me.lblMessage.Refresh()
                frmNextRnd.GameName = "5 Hand 21"
                frmNextRnd.ButtonText = My.Resources.strLetsPlayCMD
                frmNextRnd.Message = My.Resources.strPrepareforBonusRound
                frmNextRnd.ShowDialog()
                Me.lblMessage.Visible = False
                '===Check in player would like to continue.
                InitializeRound()
                ' Same seeding pattern, using dRnd4Seed for the bonus round.
                If bReplay = True Or bOpenedSavedGame = True Then
                    'Static Rnd4Seed is assigned and therefore replay will play same cards.  
                    Rnd(dRnd4Seed)
                Else
                    ''Add a static Rnd Seed to vary game-to-game play
                    dRnd4Seed = -Rnd()
                    Rnd(dRnd4Seed)
                End If
                GameDeck.ShuffleDeck(0) 'When ShuffleDeck procedure passed no args, it defaults to 0.
                Deal()
            Else 'we are at a game end, high score tests, and game reset.

                ' The game-over path handles every case not matched above, including a round 3
                ' that missed the bonus threshold.
                Me.lblMessage.Text = My.Resources.strGameOver
                Me.lblMessage.Refresh()

                'We need to re-enable options so player can open a saved game once game has ended.
                Me.mnuGameOptions.Enabled = True
                Me.Refresh()

                'Check for high scores here, and enter a high score separately.
                If CheckForHighScore(dScore, CheckForDefaultSettings) = True Then
                    ' Entry 0 of HighScores is the value shown as the high-score label after a new
                    ' score qualifies.
                    Me.lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
                    Dim NewHighScoreForm As frmHighScores 'Added this and the next two lines to show hs entry form.
                    NewHighScoreForm = New frmHighScores()
                    NewHighScoreForm.DefaultScoreValue = "Sample Player, 4/3/2016, 100"
                    NewHighScoreForm.CurrentGameName = "5 Hand 21"
                    NewHighScoreForm.ShowDialog()
                Else
                    ' When no high score was made, this pause leaves the game-over message on
                    ' screen for a moment before the board is torn down.
                    MyAPI.Sleep(1000)
                End If 'Check for high scores

                lblMessage.Visible = False
                cmdHit1.Visible = False
                cmdHit2.Visible = False
                cmdHit3.Visible = False
                cmdHit4.Visible = False
                cmdHit5.Visible = False

                ' Passing False hides every stack slot, including the first-card placeholders.
                HideStackCards(False)
                TimerBar.Visible = False
                cmdTakeScore.Visible = False
                cmdPass.Visible = False

                'Hide apparatus used during game play.
                lblTotal1.Visible = False
                lblTotal2.Visible = False
                lblTotal3.Visible = False
                lblTotal4.Visible = False
                lblTotal5.Visible = False

                picDecorative1.Visible = False
                ShowScoreTable(False)
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblCardTotal.Visible = False
                lblCardValue.Visible = False
                lblTimeBonus.Visible = False
                lblTimeRemaining.Visible = False
                lblGrandTotal.Visible = False

                ' Clearing these flags makes the next Play start a fresh game. With bReplay and
                ' bOpenedSavedGame both False, the rounds draw new seeds instead of reusing stored
                ' ones.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False

                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD

                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                cmdPause.Enabled = True
                ' After a game the pause button is relabelled as the replay command.
                cmdPause.Text = My.Resources.strReplayCMD 'Reset
                cmdTakeScore.Enabled = True

                'Clean the stack tags as old data can cause errors during a replay.
                ClearStackTags()


                ShowSplashScreen(True)

            End If  'intRound = 1

        Catch ex As Exception
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Banks the round's score: card points times the current time bonus. A bust or a zero factor
    ''' shows a round score of 0 and adds nothing. The method always ends with a pause of about
    ''' three seconds that blocks the form. It also clears bBusted and restores the idle picture and
    ''' blink timer.
    ''' </summary>
    Sub GiveScore()
        Try
            ' A bust scores nothing even when intCardPoints and intTimeBonus are both non-zero.
            If (intCardPoints * intTimeBonus = 0) Or bBusted Then
                Me.lblMessage.Text = My.Resources.strRoundScore & ": 0"
                Me.lblMessage.Visible = True
                Me.lblMessage.Refresh()
            Else
                tmrStartBlinkTimer.Enabled = False
                tmrEndBlinkTimer.Enabled = False

                picDecorative1.Image = My.Resources.PhydeauxEyesLeft
                picDecorative1.Refresh()

                'Add in on space between text and value when time bonus is of three-digits.
                Me.lblMessage.Text = My.Resources.strRoundScore & ": " & Format(intCardPoints, "#,###") & " X " & Format(intTimeBonus, "#,###") & " = " & vbNewLine & Format(intCardPoints * intTimeBonus, "###,###,###")

                Me.lblMessage.Visible = True
                Me.lblMessage.Refresh()

                'Update the total score after a round.
                dScore = dScore + intCardPoints * intTimeBonus
                Me.lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                Me.lblScore.Refresh()

                Me.lblTimeBonus.ForeColor = System.Drawing.Color.White
                Me.lblTimeBonus.Refresh()

                ' This lights, in white, the table label that matches the card points won. For
                ' example, 250 points lights lbl101.
                Select Case intCardPoints
                    Case 1000
                        Me.lbl105.ForeColor = System.Drawing.Color.White
                        Me.lbl105.Refresh()
                    Case 500
                        Me.lbl104.ForeColor = System.Drawing.Color.White
                        Me.lbl104.Refresh()
                    Case 400
                        Me.lbl103.ForeColor = System.Drawing.Color.White
                        Me.lbl103.Refresh()
                    Case 300
                        Me.lbl102.ForeColor = System.Drawing.Color.White
                        Me.lbl102.Refresh()
                    Case 250
                        Me.lbl101.ForeColor = System.Drawing.Color.White
                        Me.lbl101.Refresh()
                    Case 200
                        Me.lbl100.ForeColor = System.Drawing.Color.White
                        Me.lbl100.Refresh()
                    Case 150
                        Me.lbl99.ForeColor = System.Drawing.Color.White
                        Me.lbl99.Refresh()
                    Case 100
                        Me.lbl98.ForeColor = System.Drawing.Color.White
                        Me.lbl98.Refresh()
                    Case 50
                        Me.lbl97.ForeColor = System.Drawing.Color.White
                        Me.lbl97.Refresh()
                End Select

            End If

            ' These sleeps run on both branches, so a zero or busted round pauses for the same
            ' time as a scoring one.
            MyAPI.Sleep(200)
            'We don't want a tone if we have a bust. The buzz takes its place.
            If g_bPlaySounds And bBusted = False Then MyAPI.sndPlaySound(Aud_Tone, MyAPI.SND_ASYNC)
            MyAPI.Sleep(2800)
            Me.lblTimeBonus.ForeColor = System.Drawing.Color.Lime
            Me.lblTimeBonus.Refresh()
            ' The bust flag is cleared here, so the next round starts unbusted.
            bBusted = False

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            ' The blink timer is turned back on here on both branches, even though only the
            ' scoring branch turned it off.
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in GiveScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' With True, each stack's first slot shows the empty-card picture and stays visible, ready for
    ''' a new deal. With False, those slots are hidden as well. Slots b to e are always hidden
    ''' either way.
    ''' </summary>
    Sub HideStackCards(ByVal ShowEmptyPlaceHolder As Boolean)
        'This routine basically deletes the images of the cards and display the space.
        'The process is reversed at the start of a new game by re-displaying the images.
        Try
            If ShowEmptyPlaceHolder = True Then
                Me.Stack1a.Image = My.Resources.PhydeauxEmpty
                Me.Stack2a.Image = My.Resources.PhydeauxEmpty
                Me.Stack3a.Image = My.Resources.PhydeauxEmpty
                Me.Stack4a.Image = My.Resources.PhydeauxEmpty
                Me.Stack5a.Image = My.Resources.PhydeauxEmpty
            End If

            'These places hold the initial card for each stack.
            Me.Stack1a.Visible = ShowEmptyPlaceHolder
            Me.Stack2a.Visible = ShowEmptyPlaceHolder
            Me.Stack3a.Visible = ShowEmptyPlaceHolder
            Me.Stack4a.Visible = ShowEmptyPlaceHolder
            Me.Stack5a.Visible = ShowEmptyPlaceHolder

            Me.Stack1b.Visible = False
            Me.Stack1c.Visible = False
            Me.Stack1d.Visible = False
            Me.Stack1e.Visible = False

            Me.Stack2b.Visible = False
            Me.Stack2c.Visible = False
            Me.Stack2d.Visible = False
            Me.Stack2e.Visible = False

            Me.Stack3b.Visible = False
            Me.Stack3c.Visible = False
            Me.Stack3d.Visible = False
            Me.Stack3e.Visible = False

            Me.Stack4b.Visible = False
            Me.Stack4c.Visible = False
            Me.Stack4d.Visible = False
            Me.Stack4e.Visible = False

            Me.Stack5b.Visible = False
            Me.Stack5c.Visible = False
            Me.Stack5d.Visible = False
            Me.Stack5e.Visible = False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in HideStackCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Tag of all 25 stack slots (five per stack, a to e) back to an empty string.
    ''' TakeScore calls this at game end so nothing a slot held carries into the next game.
    ''' </summary>
    Sub ClearStackTags()
        Try
            'Reset the space each stack takes.
            Me.Stack1a.Tag = ""
            Me.Stack1b.Tag = ""
            Me.Stack1c.Tag = ""
            Me.Stack1d.Tag = ""
            Me.Stack1e.Tag = ""

            Me.Stack2a.Tag = ""
            Me.Stack2b.Tag = ""
            Me.Stack2c.Tag = ""
            Me.Stack2d.Tag = ""
            Me.Stack2e.Tag = ""

            Me.Stack3a.Tag = ""
            Me.Stack3b.Tag = ""
            Me.Stack3c.Tag = ""
            Me.Stack3d.Tag = ""
            Me.Stack3e.Tag = ""

            Me.Stack4a.Tag = ""
            Me.Stack4b.Tag = ""
            Me.Stack4c.Tag = ""
            Me.Stack4d.Tag = ""
            Me.Stack4e.Tag = ""

            Me.Stack5a.Tag = ""
            Me.Stack5b.Tag = ""
            Me.Stack5c.Tag = ""
            Me.Stack5d.Tag = ""
            Me.Stack5e.Tag = ""
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ClearStackards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The ElseIf chain stops at the first setting that differs. The card pass limit and the bonus
    ''' threshold are compared against literals (1 and 200000), not against default fields. If an
    ''' exception occurs, the value found so far is returned, which is still True when no mismatch
    ''' had been seen yet.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        'Returns True only when every game setting still has its default value.
        Dim bDefaults As Boolean = True
        Try
            If intTimeLimit <> intDefaultTimeLimit Then
                bDefaults = False
            ElseIf intCardPassLimit <> 1 Then
                bDefaults = False
            ElseIf dScoreforBonus <> 200000 Then
                bDefaults = False
            ElseIf intTimeBonusHigh <> intDefaultTimeBonusHigh Then
                bDefaults = False
            ElseIf intTimeBonusLow <> intDefaultTimeBonusLow Then
                bDefaults = False
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & ex.Message)
            oLogWriter.Flush()
        End Try
        Return bDefaults
    End Function

    ''' <summary>
    ''' The Exit button and the Exit menu item share this handler.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click, mnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the button reads as the give-up command, the give-up sound and frown picture are shown
    ''' first. In every case the round then ends through the same TakeScore path.
    ''' </summary>
    Private Sub cmdTakeScore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTakeScore.Click
        Try
            If Me.cmdTakeScore.Text = My.Resources.strGiveUpCMD Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, MyAPI.SND_ASYNC)
                tmrStartBlinkTimer.Enabled = False
                Me.picDecorative1.Image = My.Resources.PhydeauxFrown
                Me.picDecorative1.Refresh()
            End If
            TakeScore()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdTakeScore_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' This is a one-shot animation for the first stack. It pulses the stack's total and the other
    ''' rows' totals in sequence, then calls BumpScore to grade the grand total. It turns itself off
    ''' at the end, so it runs once per Enabled.
    ''' </summary>
    Private Sub tmrMoveScore1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrMoveScore1.Tick
        Try
            '1. Bump the total 1 value.
            Me.lblTotal1.Font = New Font(Me.lblTotal1.Font.Name, 16, FontStyle.Bold)
            Me.lblTotal1.Refresh()
            MyAPI.Sleep(25)
            Me.lblTotal1.Font = New Font(Me.lblTotal1.Font.Name, 12, FontStyle.Regular)
            Me.lblTotal1.Refresh()
            Bump2()
            Bump3()
            Bump4()
            BumpTheEnd()

            ' BumpScore reads lblGrandTotal, so that label must already hold the new total when
            ' this runs.
            BumpScore()
            Me.tmrMoveScore1.Enabled = False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrMoveScore1_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Puts all ten score-table labels (96 to 105) back to black 10pt regular. BumpScore calls this
    ''' before lighting the row for the new total, so only one row is ever highlighted.
    ''' </summary>
    Private Sub SetTableColors()
        'This turn the lable score color to black after each score choice (or bust).
        'Reset the font to regular each time a bust occurs.
        Try
            Me.lbl105.ForeColor = Color.Black
            Me.lbl104.ForeColor = Color.Black
            Me.lbl103.ForeColor = Color.Black
            Me.lbl102.ForeColor = Color.Black
            Me.lbl101.ForeColor = Color.Black
            Me.lbl100.ForeColor = Color.Black
            Me.lbl99.ForeColor = Color.Black
            Me.lbl98.ForeColor = Color.Black
            Me.lbl97.ForeColor = Color.Black
            Me.lbl96.ForeColor = Color.Black
            Me.lbl105.Font = New Font(Me.lbl105.Font.Name, 10, FontStyle.Regular)
            Me.lbl104.Font = New Font(Me.lbl104.Font.Name, 10, FontStyle.Regular)
            Me.lbl103.Font = New Font(Me.lbl103.Font.Name, 10, FontStyle.Regular)
            Me.lbl102.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
            Me.lbl101.Font = New Font(Me.lbl101.Font.Name, 10, FontStyle.Regular)
            Me.lbl100.Font = New Font(Me.lbl100.Font.Name, 10, FontStyle.Regular)
            Me.lbl99.Font = New Font(Me.lbl99.Font.Name, 10, FontStyle.Regular)
            Me.lbl98.Font = New Font(Me.lbl98.Font.Name, 10, FontStyle.Regular)
            Me.lbl97.Font = New Font(Me.lbl97.Font.Name, 10, FontStyle.Regular)
            Me.lbl96.Font = New Font(Me.lbl96.Font.Name, 10, FontStyle.Regular)
            Me.lbl105.Refresh()
            Me.lbl104.Refresh()
            Me.lbl103.Refresh()
            Me.lbl102.Refresh()
            Me.lbl101.Refresh()
            Me.lbl100.Refresh()
            Me.lbl99.Refresh()
            Me.lbl98.Refresh()
            Me.lbl97.Refresh()
            Me.lbl96.Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in SetTableColors: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Grades the grand total against the table and sets intCardPoints. GiveScore later multiplies
    ''' that value by the time bonus.
    ''' </summary>
    Private Sub BumpScore()
        Try
            'Color the score code and the action to take place because the value has been increased.
            Call SetTableColors()
            ' Val reads the leading number of the label text. Text with no leading number gives 0,
            ' which lands in the under-97 case. A total above 105 matches no case, so
            ' intCardPoints and the table are left as they were.
            Select Case Val(lblGrandTotal.Text)
                ' Each case pulses the table from 105 down to the row reached, as a ripple. For
                ' example, a total of 100 pulses rows 105 to 100, about 150 ms at 25 ms each, then
                ' lights row 100 in lime and sets 200 points.
                Case Is < 97
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Call Bump101()
                    Call Bump100()
                    Call Bump99()
                    Call Bump98()
                    Call Bump97()
                    Call Bump96()
                    ' Under 97 the full table ripples down to row 96, which is shown in red, and
                    ' the round is worth 0 points.
                    Me.lbl96.ForeColor = Color.Red
                    Me.lbl96.Refresh()
                    'Bust point value
                    intCardPoints = 0

                Case 97
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Call Bump101()
                    Call Bump100()
                    Call Bump99()
                    Call Bump98()
                    Call Bump97()
                    Me.lbl97.ForeColor = Color.Lime
                    Me.lbl97.Refresh()
                    intCardPoints = 50

                Case 98
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Call Bump101()
                    Call Bump100()
                    Call Bump99()
                    Call Bump98()
                    Me.lbl98.ForeColor = Color.Lime
                    Me.lbl98.Refresh()
                    intCardPoints = intDefaultTimeBonusLow

                Case 99
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Call Bump101()
                    Call Bump100()
                    Call Bump99()
                    Me.lbl99.ForeColor = Color.Lime
                    Me.lbl99.Refresh()
                    intCardPoints = 150

                Case 100
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Call Bump101()
                    Call Bump100()
                    Me.lbl100.ForeColor = Color.Lime
                    Me.lbl100.Refresh()
                    intCardPoints = 200

                Case 101
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Call Bump101()
                    Me.lbl101.ForeColor = Color.Lime
                    Me.lbl101.Refresh()
                    intCardPoints = 250

                Case 102
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Call Bump102()
                    Me.lbl102.ForeColor = Color.Lime
                    Me.lbl102.Refresh()
                    intCardPoints = intDefaultTimeBonusHigh

                Case 103
                    Call Bump105()
                    Call Bump104()
                    Call Bump103()
                    Me.lbl103.ForeColor = Color.Lime
                    Me.lbl103.Refresh()
                    intCardPoints = 400

                Case 104
                    Call Bump105()
                    Call Bump104()
                    Me.lbl104.ForeColor = Color.Lime
                    Me.lbl104.Refresh()
                    intCardPoints = 500

                Case 105
                    Call Bump105()
                    Me.lbl105.ForeColor = Color.Lime
                    Me.lbl105.Refresh()
                    ' Reaching 105 ends the round at once. All five score-movement timers are
                    ' stopped so no further animation or grading runs, and the score is taken
                    ' immediately. The player does not need to use the take-score command.
                    intCardPoints = 1000
                    'Kill score-bumping timers just in case process is negated (cards on stack, empty time bar
                    tmrMoveScore1.Enabled = False
                    tmrMoveScore2.Enabled = False
                    tmrMoveScore3.Enabled = False
                    tmrMoveScore4.Enabled = False
                    tmrMoveScore5.Enabled = False
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Applause, MyAPI.SND_ASYNC)
                    'Take the score.
                    TakeScore()

            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in BumpScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Every single-row pulse enlarges the row label to 12pt bold, holds it for 25 ms, and restores
    ''' 10pt regular. Rows 96 to 102 take their font name from lbl102; rows 103 to 105 use their
    ''' own.
    ''' </summary>
    Private Sub Bump96()
        Me.lbl96.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl96.Refresh()
        MyAPI.Sleep(25)
        Me.lbl96.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl96.Refresh()

    End Sub
    Private Sub Bump97()
        Me.lbl97.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl97.Refresh()
        MyAPI.Sleep(25)
        Me.lbl97.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl97.Refresh()
    End Sub

    Private Sub Bump98()
        Me.lbl98.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl98.Refresh()
        MyAPI.Sleep(25)
        Me.lbl98.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl98.Refresh()
    End Sub

    Private Sub Bump99()
        Me.lbl99.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl99.Refresh()
        MyAPI.Sleep(25)
        Me.lbl99.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl99.Refresh()
    End Sub

    Private Sub Bump100()
        Me.lbl100.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl100.Refresh()
        MyAPI.Sleep(25)
        Me.lbl100.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl100.Refresh()
    End Sub

    Private Sub Bump101()
        Me.lbl101.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl101.Refresh()
        MyAPI.Sleep(25)
        Me.lbl101.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl101.Refresh()

    End Sub

    Private Sub Bump102()
        Me.lbl102.Font = New Font(Me.lbl102.Font.Name, 12, FontStyle.Bold)
        Me.lbl102.Refresh()
        MyAPI.Sleep(25)
        Me.lbl102.Font = New Font(Me.lbl102.Font.Name, 10, FontStyle.Regular)
        Me.lbl102.Refresh()
    End Sub

    Private Sub Bump103()
        Me.lbl103.Font = New Font(Me.lbl103.Font.Name, 12, FontStyle.Bold)
        Me.lbl103.Refresh()
        MyAPI.Sleep(25)
        Me.lbl103.Font = New Font(Me.lbl103.Font.Name, 10, FontStyle.Regular)
        Me.lbl103.Refresh()
    End Sub

    Private Sub Bump104()
        Me.lbl104.Font = New Font(Me.lbl104.Font.Name, 12, FontStyle.Bold)
        Me.lbl104.Refresh()
        MyAPI.Sleep(25)
        Me.lbl104.Font = New Font(Me.lbl104.Font.Name, 10, FontStyle.Regular)
        Me.lbl104.Refresh()
    End Sub

    Private Sub Bump105()
        Me.lbl105.Font = New Font(Me.lbl105.Font.Name, 12, FontStyle.Bold)
        Me.lbl105.Refresh()
        MyAPI.Sleep(25)
        Me.lbl105.Font = New Font(Me.lbl105.Font.Name, 10, FontStyle.Regular)
        Me.lbl105.Refresh()
    End Sub

    ''' <summary>
    ''' Performs the same 16pt-bold, 25 ms, 12pt-regular pulse used for the first total, applied
    ''' here to lblTotal2.
    ''' </summary>
    Private Sub Bump2()
        'This routines handles the BUMP motion for each row as the score is hit. 
        'This first part bumps the number.
        Me.lblTotal2.Font = New Font(Me.lblTotal2.Font.Name, 16, FontStyle.Bold)
        Me.lblTotal2.Refresh()
        MyAPI.Sleep(25)
        Me.lblTotal2.Font = New Font(Me.lblTotal2.Font.Name, 12, FontStyle.Regular)
        Me.lblTotal2.Refresh()
    End Sub

End Class
