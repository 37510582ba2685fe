Option Explicit On

Imports System.Math

Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Functions_Library

Partial Public Class frmRushTo21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If a game is running, EndGame is asked first, and a False result cancels the close before
    ''' anything is saved. Otherwise the play count, high scores, window size, tip number and
    ''' options are written with SaveSetting, which stores them under the current user's Visual
    ''' Basic settings area of the registry.
    ''' </summary>
    Private Sub frmRushTo21_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            If (g_bPlayingAGame = True) Then
                If (EndGame(sender, e) = False) Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' The form caption is logged, so the log shows whichever title the form carried at
            ' close.
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()

            ' The stored play count is intPlayCount plus one. intPlayCount itself is not changed
            ' here.
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Rush to 21 Playcount", CStr(intPlayCount + 1))

            'save the top high scores to the registry for future use
            For i As Integer = 0 To 49
                ' Fifty entries are written under the keys "High Score 0" to "High Score 49". Trim
                ' removes the leading blank that Str puts before non-negative numbers. Each value
                ' joins name, date and score with commas in that order, so whatever reads them
                ' back must split on commas in the same order.
                SaveSetting("ZalbeVan's Game Suite", "Rush to 21 High Scores", "High Score " & Trim(Str(i)), HighScores.PlayerName(i) & "," & CStr(HighScores.ScoreDate(i)) & "," & CStr(HighScores.Score(i)))
            Next i

            ' persist the window size
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Rush to 21 Width", CStr(Me.Width))
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Rush to 21 Height", CStr(Me.Height))


            'persist the tip that will be shown the next time the game is played
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Tips", "Tip Number", CStr(intTipNumber))

            'persist the game options for the next session
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Card Pass Limit", CStr(intCardPassLimit))
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Time Limit", CStr(intTimeLimit))
            ' CStr on these Double values follows the current culture's number format, so the
            ' stored text uses that culture's decimal separator.
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score Per Card", CStr(intCardsUsedPoints))
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score For Twenty One", CStr(intTwentyOnePoints))
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Score For Deck Completion", CStr(dDeckCompletionPoints))
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Five Card Hand", CStr(intFiveCardPoints))
            ' This value also becomes TwentyOneBar.Maximum at the start of every round.
            SaveSetting("ZalbeVan's Game Suite", "Rush to 21 Options", "Twenty One Timer", CStr(intTwentyOneTimer))

            ' Reached only when every SaveSetting above has succeeded. A failure jumps to the
            ' handler below instead.
            oLogWriter.WriteLine("Successfull close of Rush to 21")
            oLogWriter.Flush()
        Catch ex As Exception
            ' The close is not cancelled on an exception, so the form still closes and keeps any
            ' settings written before the failure.
            oLogWriter.WriteLine("Error in frmRushTo21_FormClosing: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub InitializeRound()
        'this initializes a round of Rush to 21
        'it creates the deck, calculates a couple of default
        'values, displays the timer, and initializes the score
        'labels
        Try
            Me.Cursor = Cursors.Default

            ' intRound is only incremented in this method and never reset here. For example, the
            ' third call labels round 3, and the fourth and later calls show the bonus caption.
            intRound += 1

            If (intRound < 4) Then
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If

            lblMScore.ForeColor = Color.Lime
            lblMultiplier.ForeColor = Color.White

            'reset the controls for a new game
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False

            'but then show certain controls
            lblRound.Visible = True
            lblHighScore.Visible = True
            lblScore.Visible = True
            lblBonus.Visible = True
            lblCardsUsed.Visible = True
            lblTwentyOnes.Visible = True
            lblMultiplier.Visible = True
            lblTwentyOneTimer.Visible = True
            TwentyOneBar.Visible = True

            lbl21Count.Text = "0"
            lbl21Count.Visible = True

            ' With a "###,###" pattern, Format returns an empty string for zero, so the label is
            ' blank if intTwentyOnePoints is zero.
            intMultiplier = intTwentyOnePoints

            lblMScore.Text = Format(intMultiplier, "###,###")
            lblMScore.Visible = True

            ' The cards-used count and the twenty-one counter restart with their labels every
            ' round.
            intCardsUsed = 0
            lblUsed.Text = intCardsUsed.ToString
            lblUsed.Visible = True


            intTwentyOneCounter = 0
            lblBonusS.Text = CStr(0)
            lblBonusS.Visible = True

            ' The blink timer runs during play. cmdHit1_Click switches it off on a bust.
            tmrStartBlinkTimer.Enabled = True


            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True


            ' Opening or saving a file is not offered while a round is in progress.
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False

            bGamePaused = False
            TimerBar.Visible = True

            lblTimeRemaining.Visible = True

            ' TimerBar restarts at zero just before tmrGameTimer is enabled.
            TimerBar.Value = 0

            ' The twenty-one bar's range follows the saved option, so a changed intTwentyOneTimer
            ' takes effect from the next round.
            TwentyOneBar.Maximum = intTwentyOneTimer
            TwentyOneBar.Value = 0

            tmrGameTimer.Enabled = True

            bBusted = False

            ' bPopulatedN tracks whether the bottom picture of stack N holds a card; the slots
            ' above it are tracked by their visibility. The ace counts hold the aces currently
            ' counted as eleven, and the totals hold each stack's sum.
            bPopulated1 = False
            bPopulated2 = False
            bPopulated3 = False
            bPopulated4 = False

            intAceCount1 = 0
            intAceCount2 = 0
            intAceCount3 = 0
            intAceCount4 = 0

            intTotalColumn1 = 0
            intTotalColumn2 = 0
            intTotalColumn3 = 0
            intTotalColumn4 = 0

            ' The pass count drives the Select in cmdPass_Click and the pass-limit check, so it
            ' must restart at zero with each round.
            intPassedCardCount = 0

            lblTotal1.Text = intTotalColumn1.ToString
            lblTotal2.Text = intTotalColumn2.ToString
            lblTotal3.Text = intTotalColumn3.ToString
            lblTotal4.Text = intTotalColumn4.ToString

            lblTotal1.ForeColor = Color.DarkOrange
            lblTotal2.ForeColor = Color.DarkOrange
            lblTotal3.ForeColor = Color.DarkOrange
            lblTotal4.ForeColor = Color.DarkOrange

            lblTotal1.Visible = True
            lblTotal2.Visible = True
            lblTotal3.Visible = True
            lblTotal4.Visible = True

            intCurrentCardValue = 0
            lblTwentyOneTimer.Text = My.Resources.strTwentyOneTimer

            lblCardsUsed.Text = My.Resources.strCardsUsed & ":"
            lblTwentyOnes.Text = My.Resources.strTwentyOnesCounter & ":"

            lblMultiplier.Text = My.Resources.strTwentyOnesMultiplier & ":"
            lblBonus.Text = My.Resources.strBonusValue & ":"

            UpdateDeckCardImage()

            HideStackCards(True)
            ClearStackTags()
            ' Only the passed-card fan is hidden. UpCard1 is left as it is.
            UpCard2.Visible = False
            UpCard3.Visible = False
            UpCard4.Visible = False
            UpCard5.Visible = False
            Upcard6.Visible = False
            UpCard7.Visible = False
            UpCard8.Visible = False
            UpCard9.Visible = False
            UpCard10.Visible = False

            ' The hit buttons are re-enabled and recoloured because a bust turns that stack's
            ' button red with the busted caption.
            cmdHit1.Enabled = True
            cmdHit2.Enabled = True
            cmdHit3.Enabled = True
            cmdHit4.Enabled = True

            cmdHit1.Text = My.Resources.strHitCMD
            cmdHit2.Text = My.Resources.strHitCMD
            cmdHit3.Text = My.Resources.strHitCMD
            cmdHit4.Text = My.Resources.strHitCMD

            cmdHit1.BackColor = Color.GreenYellow
            cmdHit2.BackColor = Color.GreenYellow
            cmdHit3.BackColor = Color.GreenYellow
            cmdHit4.BackColor = Color.GreenYellow
            ' cmdPass is recoloured here because reaching the pass limit turns it red. It is
            ' re-enabled below.
            cmdPass.BackColor = Color.GreenYellow

            cmdHit1.Visible = True
            cmdHit2.Visible = True
            cmdHit3.Visible = True
            cmdHit4.Visible = True

            cmdTakeScore.BackColor = Color.GreenYellow
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdTakeScore.Enabled = True
            cmdTakeScore.Visible = True
            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD

            cmdPause.Enabled = True
            mnuPause.Enabled = True

            ' While a round runs, the play command and its menu item end the game instead of
            ' starting one.
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD

            cmdPass.Text = My.Resources.strPassCMD
            cmdPass.Enabled = True
            cmdPass.Visible = True

            ' Refresh repaints the form at once so the reset controls show before the next event
            ' is handled.
            Refresh()

        Catch ex As Exception
            ' The exception is only logged. Controls changed before the failure keep their new
            ' state.
            oLogWriter.WriteLine("Error in InitializeRound: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Passing shifts the shown passed cards down one slot, advances the deck to offer the next
    ''' card in UpCard1, and counts the pass against intCardPassLimit.
    ''' </summary>
    Private Sub cmdPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPass.Click
        'this command passes the current card to the bottom of the deck

        Try
            ' Case n is the pass count before this pass, and it copies images from UpCard(n+2)
            ' down to UpCard2. For example, after three passes UpCard2, UpCard3 and UpCard4 show
            ' the third, second and first passed cards. There is no case past 8, so from the tenth
            ' pass on the fan is not shifted.
            Select Case intPassedCardCount
                Case 0
                    'the next two lines of code shift the existing cards down
                    'one location.
                    'then display the next card naturally;
                    'for code readability I put select case statements in this pattern
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 1
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 2
                    ' Copies run from the highest slot down, so each image is read before its own
                    ' slot is overwritten.
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True

                Case 3
                    UpCard5.Image = UpCard4.Image
                    UpCard5.Visible = True
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 4
                    Upcard6.Image = UpCard5.Image
                    Upcard6.Visible = True
                    UpCard5.Image = UpCard4.Image
                    UpCard5.Visible = True
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 5
                    UpCard7.Image = Upcard6.Image
                    UpCard7.Visible = True
                    Upcard6.Image = UpCard5.Image
                    Upcard6.Visible = True
                    UpCard5.Image = UpCard4.Image
                    UpCard5.Visible = True
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 6
                    UpCard8.Image = UpCard7.Image
                    UpCard8.Visible = True
                    UpCard7.Image = Upcard6.Image
                    UpCard7.Visible = True
                    Upcard6.Image = UpCard5.Image
                    Upcard6.Visible = True
                    UpCard5.Image = UpCard4.Image
                    UpCard5.Visible = True
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 7
                    UpCard9.Image = UpCard8.Image
                    UpCard9.Visible = True
                    UpCard8.Image = UpCard7.Image
                    UpCard8.Visible = True
                    UpCard7.Image = Upcard6.Image
                    UpCard7.Visible = True
                    Upcard6.Image = UpCard5.Image
                    Upcard6.Visible = True
                    UpCard5.Image = UpCard4.Image
                    UpCard5.Visible = True
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 8
                    UpCard10.Image = UpCard9.Image
                    UpCard10.Visible = True
                    UpCard9.Image = UpCard8.Image
                    UpCard9.Visible = True
                    UpCard8.Image = UpCard7.Image
                    UpCard8.Visible = True
                    UpCard7.Image = Upcard6.Image
                    UpCard7.Visible = True
                    Upcard6.Image = UpCard5.Image
                    Upcard6.Visible = True
                    UpCard5.Image = UpCard4.Image
                    UpCard5.Visible = True
                    UpCard4.Image = UpCard3.Image
                    UpCard4.Visible = True
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
            End Select


            'bring up the next card on the deck
            If (GameDeck.CurrentCard.CardNumber < 52) Then

                ' Once the current card is number 52, this step is skipped: UpCard1 keeps its card
                ' and passing is disabled, but the fan shift above has already happened.
                GameDeck.IncrementCard()

                UpCard1.Image = GameDeck.CurrentCard.CardImage
                UpCard1.Tag = GameDeck.CurrentCard.CardValue

            Else
                'no more cards available, disallow the user from passing
                cmdPass.Enabled = False
            End If

            ' Runs whether or not the deck advanced.
            UpdateDeckCards()

            'play the shuffling sound when the card is passed
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)

            ' The pass is counted even when the deck was exhausted.
            intPassedCardCount += 1

            'if the passed card limit has been reached
            'then disallow further passes
            If (intPassedCardCount = intCardPassLimit) Then
                ' This is an equality test. With a limit of 3, the button turns red and is
                ' disabled right after the third pass, when the count becomes 3.
                cmdPass.BackColor = Color.Red
                cmdPass.Enabled = False
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPass_Click: " + ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Unlike InitializeRound, this also hides UpCard1, the card on offer.
    ''' </summary>
    Private Sub HideUpCards()
        UpCard1.Visible = False
        UpCard2.Visible = False
        UpCard3.Visible = False
        UpCard4.Visible = False
        UpCard5.Visible = False
        Upcard6.Visible = False
        UpCard7.Visible = False
        UpCard8.Visible = False
        UpCard9.Visible = False
        UpCard10.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking the button or any picture of stack one places the offered card there. The card's
    ''' value is adjusted for aces and added to the stack total, and then one outcome applies: a
    ''' bust calls TakeScore; an exact twenty-one clears the stack and scores; a five-card stack
    ''' clears and scores a bonus; otherwise the card simply scores. Unless it busts, the next card is
    ''' then dealt.
    ''' </summary>
    Private Sub cmdHit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHit1.Click, Stack1a.Click, Stack1b.Click, Stack1c.Click, Stack1d.Click, Stack1e.Click
        'this command adds the up card to the current stack

        Try
            'if the game has been temporarily paused then do not allow any clicking
            If bGamePaused = True Then
                ' A click while paused changes nothing, so the offered card stays in place.
                Exit Sub
            End If

            'find the first available stack and
            'add the stack card the stack picturebox
            If bPopulated1 = False Then
                ' Stack1a is tracked by bPopulated1 rather than visibility because after a clear
                ' it stays visible showing the empty image. The slots above it count as free while
                ' hidden.
                Stack1a.Image = UpCard1.Image
                Stack1a.Tag = UpCard1.Tag
                Stack1a.Refresh()
                bPopulated1 = True
            Else
                If (Stack1b.Visible = False) Then
                    Stack1b.Image = UpCard1.Image
                    Stack1b.Tag = UpCard1.Tag
                    Stack1b.BringToFront()
                    Stack1b.Visible = True
                    Stack1b.Refresh()
                Else
                    If (Stack1c.Visible = False) Then
                        Stack1c.Image = UpCard1.Image
                        Stack1c.Tag = UpCard1.Tag
                        Stack1c.BringToFront()
                        Stack1c.Visible = True
                        Stack1c.Refresh()
                    Else
                        If Stack1d.Visible = False Then
                            Stack1d.Image = UpCard1.Image
                            Stack1d.Tag = UpCard1.Tag
                            Stack1d.BringToFront()
                            Stack1d.Visible = True
                            Stack1d.Refresh()
                        ElseIf Stack1e.Visible = False Then
                            Stack1e.Image = UpCard1.Image
                            Stack1e.BringToFront()
                            Stack1e.Visible = True
                            Stack1e.Tag = UpCard1.Tag
                            Stack1e.Refresh()
                        End If
                    End If
                End If
            End If

            'display the updated stack value. the above code just got the next stack
            'available, it did not tally it into the stacks total unless this line
            'of code had been executed.  this may have been a poor programming sacrifice
            'to make to save code space, but it works and the low granularity error control
            'that may be displayed is not a problem
            intCurrentCardValue = CInt(Val(GameDeck.CurrentCard.CardValue))

            ' The value is read from GameDeck.CurrentCard, the same card shown in UpCard1, because
            ' UpCard1 is set from it after every advance. Val reads the leading number of
            ' CardValue, and any value above intDefaultTwentyOneTimer is capped to it.
            If intCurrentCardValue > intDefaultTwentyOneTimer Then
                intCurrentCardValue = intDefaultTwentyOneTimer
            End If

            'the next statements test for four features of the selected card:
            'firstly, if the card is an ace then provide the logic to perform conversion
            'of the variable between 1 and 11.

            If intCurrentCardValue = 1 Then
                ' For example, a total of 5 plus an ace gives 5 + 11 = 16, which is below 22, so
                ' the ace counts as 11 and intAceCount1 becomes 1. From a total of 15 the ace
                ' would make 26, so it stays 1 and the total becomes 16.
                If intTotalColumn1 + 11 < 22 Then
                    intCurrentCardValue = 11
                    intAceCount1 += 1
                End If
            End If


            'next, if the value of the card causes this stack's total to exceed "bust"
            'then first check to see if this stack has an ace, and then convert it with some logic
            If intTotalColumn1 + intCurrentCardValue > 21 And intAceCount1 > 0 Then
                ' For example, a total of 16 holding one high ace plus a new 8 would make 24. The
                ' ace is demoted by subtracting intDefaultTwentyOneTimer before the 8 is added. At
                ' most one ace is demoted per card, so the total can still exceed 21.
                intAceCount1 -= 1
                intTotalColumn1 -= intDefaultTwentyOneTimer
            End If

            intTotalColumn1 += intCurrentCardValue

            lblTotal1.Text = intTotalColumn1.ToString

            'if the values exceeds 21 than 'bust' the user and end their turn
            'tough luck...
            If intTotalColumn1 > 21 Then
                ' The busted state is shown on stack one's button and total before scoring is
                ' taken.
                cmdHit1.BackColor = Color.Red
                cmdHit1.Text = My.Resources.strBusted
                cmdHit1.Refresh()
                lblTotal1.ForeColor = System.Drawing.Color.Red
                lblTotal1.Refresh()

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                bBusted = True
                ' Sleep blocks the UI thread for half a second so the busted display is seen
                ' before TakeScore runs.
                MyAPI.Sleep(500)
                TakeScore() 'simulate a push of the take score button. the reason for this is
                'so that you do not repeat code in this sub after the bust occurs
                Exit Sub

            ElseIf intTotalColumn1 = 21 Then
                'if the stack total comes to 21 then congradulate the user
                'by turning his stack over, giving him a twenty one reward

                Stack1a.Image = My.Resources.PhydeauxEmpty
                Stack1a.Tag = ""
                ' Clearing sets bPopulated1 back to False, so the next card on this stack goes
                ' into Stack1a again with a zero total and no aces.
                Stack1b.Visible = False
                Stack1c.Visible = False
                Stack1d.Visible = False
                Stack1e.Visible = False
                bPopulated1 = False
                intTotalColumn1 = 0
                intAceCount1 = 0
                lblTotal1.Text = intTotalColumn1.ToString

                ' UpdateScoreLabels runs before this card's per-card points are added to dScore.
                UpdateScoreLabels()

                dScore += intCardsUsedPoints
                ' A score of zero formats as an empty string with this pattern.
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()

            Else

                'if the user manages to collect five cards before
                'the stack bust, then acknowledge this as well

                If Stack1e.Visible = True Then
                    ' A five-card stack earns intFiveCardPoints plus the normal per-card points,
                    ' and unlike the twenty-one branch it does not call UpdateScoreLabels.
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                    Stack1a.Image = My.Resources.PhydeauxEmpty
                    Stack1a.Tag = ""
                    Stack1b.Visible = False
                    Stack1c.Visible = False
                    Stack1d.Visible = False
                    Stack1e.Visible = False
                    bPopulated1 = False
                    intTotalColumn1 = 0
                    intAceCount1 = 0
                    lblTotal1.Text = intTotalColumn1.ToString

                    dScore += intFiveCardPoints
                    lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                    lblScore.Refresh()

                    dScore += intCardsUsedPoints
                    lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                    lblScore.Refresh()

                    ' The twenty-one bar and its timer restart from zero, and the multiplier
                    ' labels get their round-start colours back.
                    TwentyOneBar.Value = 0
                    tmrTwentyOneTimer.Enabled = True
                    lblMScore.ForeColor = Color.Lime
                    lblMultiplier.ForeColor = Color.White
                Else

                    'finally, if the above three conditions aren't met then continue as
                    'normal. add the proper value to the current stack and provide the
                    'user with the standard card points for collecting this card

                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)

                    ' Only the per-card points are added, and the stack keeps its cards and total.
                    dScore += intCardsUsedPoints
                    lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                    lblScore.Refresh()

                End If
            End If

            ' Reached after every branch but a bust, so the deck always
            ' advances once per placed card.
            FlipACard(Deck0, Deck1, GameDeck, True)

            'prepare the next card
            GameDeck.IncrementCard()

            ' The new current card becomes the offer, with its value kept in UpCard1's Tag like
            ' the stack pictures' Tags.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue

            ' Runs after the deck has advanced, whatever branch was taken above.
            UpdateDeckCards()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdHit1_Click: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub


End Class
