Imports System.IO
Imports System.Globalization

Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Briefly enlarges hand 3's total to 16 point bold, repaints at once so the change shows while
    ''' the UI thread is blocked, then waits 25 ms and restores 12 point regular. Each call holds
    ''' the UI thread for at least those 25 ms.
    ''' </summary>
    Private Sub Bump3()
        lblTotal3.Font = New System.Drawing.Font(lblTotal3.Font.Name, 16, FontStyle.Bold)
        lblTotal3.Refresh()
        MyAPI.Sleep(25)
        lblTotal3.Font = New System.Drawing.Font(lblTotal3.Font.Name, 12, FontStyle.Regular)
        lblTotal3.Refresh()
    End Sub
    ''' <summary>
    ''' Gives hand 4's total the same bold-then-restore pulse as Bump3.
    ''' </summary>
    Private Sub Bump4()
        lblTotal4.Font = New System.Drawing.Font(lblTotal4.Font.Name, 16, FontStyle.Bold)
        lblTotal4.Refresh()
        MyAPI.Sleep(25)
        lblTotal4.Font = New System.Drawing.Font(lblTotal4.Font.Name, 12, FontStyle.Regular)
        lblTotal4.Refresh()
    End Sub

    ''' <summary>
    ''' Last step of every score cascade. It pulses hand 5's total and the grand total, then sums
    ''' the five totals. It also switches off tmrMoveScore1 whichever timer led here, so the first
    ''' move-score timer never stays running once a cascade finishes.
    ''' </summary>
    Private Sub BumpTheEnd()
        Try
            lblTotal5.Font = New System.Drawing.Font(lblTotal5.Font.Name, 16, FontStyle.Bold)
            lblTotal5.Refresh()
            MyAPI.Sleep(25)
            lblTotal5.Font = New System.Drawing.Font(lblTotal5.Font.Name, 12, FontStyle.Regular)
            lblTotal5.Refresh()
            lblGrandTotal.Font = New System.Drawing.Font(lblGrandTotal.Font.Name, 16, FontStyle.Bold)
            lblGrandTotal.Refresh()
            MyAPI.Sleep(25)
            lblGrandTotal.Font = New System.Drawing.Font(lblGrandTotal.Font.Name, 12, FontStyle.Regular)
            lblGrandTotal.Refresh()
            ' Val reads each label's leading number, and an empty or non-numeric label counts as
            ' 0. For example, totals 20, 21, 19, 18 and 21 give 99.
            lblGrandTotal.Text = Val(lblTotal1.Text) + Val(lblTotal2.Text) + Val(lblTotal3.Text) + Val(lblTotal4.Text) + Val(lblTotal5.Text)
            ' A grand total of 97 or more relabels the take-score button and turns it
            ' green-yellow. At 96 or less nothing here changes the button, so it keeps whatever
            ' text and colour it had before.
            If Val(lblGrandTotal.Text) > 96 Then
                cmdTakeScore.Text = My.Resources.strTakeScoreCMD
                cmdTakeScore.BackColor = Color.GreenYellow
            End If
            ' Release this timer
            tmrMoveScore1.Enabled = False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in BumpTheEnd: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' One-shot cascade starting at hand 2. It pulses totals 2 to 5 in order and then the grand
    ''' total, so the flash sweeps left to right. BumpScore runs after the grand total has been
    ''' recomputed.
    ''' </summary>
    Private Sub tmrMoveScore2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveScore2.Tick
        Bump2()
        Bump3()
        Bump4()
        BumpTheEnd()
        BumpScore()
        ' Release this timer
        tmrMoveScore2.Enabled = False
    End Sub
    ''' <summary>
    ''' Same cascade as tmrMoveScore2_Tick, but it starts at hand 3 because hands 1 and 2 are left
    ''' out.
    ''' </summary>
    Private Sub tmrMoveScore3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveScore3.Tick
        Bump3()
        Bump4()
        BumpTheEnd()
        BumpScore()
        ' Release this timer
        tmrMoveScore3.Enabled = False
    End Sub
    ''' <summary>
    ''' Cascade starting at hand 4, followed by the end-of-round total and score.
    ''' </summary>
    Private Sub tmrMoveScore4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveScore4.Tick
        Bump4()
        BumpTheEnd()
        BumpScore()
        ' Release this timer
        tmrMoveScore4.Enabled = False
    End Sub
    ''' <summary>
    ''' Only the end pulse and the score update run, so this is the shortest cascade.
    ''' </summary>
    Private Sub tmrMoveScore5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveScore5.Tick
        BumpTheEnd()
        BumpScore()
        ' Release this timer
        tmrMoveScore5.Enabled = False
    End Sub
    ''' <summary>
    ''' Asks the player to confirm ending the current game and returns True only when they answer
    ''' Yes and the teardown finishes without an exception. Timers are halted while the question is
    ''' up. On No, the game is resumed only if this call was the one that paused it.
    ''' </summary>
    Public Function EndGame(ByVal sender As Object, ByVal e As EventArgs) As Boolean
        Dim currentResult As MsgBoxResult
        Dim gameEndedOK As Boolean
        ' Remembers whether the player had already paused, so that answering No does not unpause a
        ' game the player paused themselves.
        Dim bGameWasPaused As Boolean = False
        Try
            gameEndedOK = False

            ' Turn off timers while message box is showing
            If Not bGamePaused Then
                ' Simulate a pause click
                cmdPause_Click(sender, e)
            Else
                ' Game was already paused
                bGameWasPaused = True
            End If
            ' Stops the idle blink so the frown image stays on screen for the whole prompt.
            tmrStartBlinkTimer.Enabled = False
            ' Blink this guy while the ask
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            ' Make sure the user wants to end the current game
            currentResult = MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "5 Hand 21")
            ' The Yes branch returns the form to its start-screen state: it hides cards, buttons
            ' and labels and re-enables saving, opening and options. The flags cleared here stop
            ' later handlers from treating the board as a live, replayed or loaded game.
            If currentResult = MsgBoxResult.Yes Then
                ' Make sure these cards are removed from the screen
                UpCard1.Visible = False
                UpCard2.Visible = False
                UpCard3.Visible = False
                UpCard4.Visible = False
                UpCard5.Visible = False
                Upcard6.Visible = False
                ' Hides the deck pictures and the face-up column so no dealt card remains visible
                ' behind the splash screen.
                ShowDeckCards(False)
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                cmdTakeScore.Enabled = True

                ' Hide the game elements
                cmdHit1.Visible = False
                cmdHit2.Visible = False
                cmdHit3.Visible = False
                cmdHit4.Visible = False
                cmdHit5.Visible = False
                cmdTakeScore.Visible = False
                cmdPass.Visible = False

                lblTotal1.Visible = False
                lblTotal2.Visible = False
                lblTotal3.Visible = False
                lblTotal4.Visible = False
                lblTotal5.Visible = False
                ' Hides the five column stacks and then clears their tags, so the next game does
                ' not read old card values from them.
                HideStackCards(False)
                ClearStackTags()

                ' Enable some menu items
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                ' This is the only place the result becomes True. Any exception raised after this
                ' point is logged, and the function still returns True.
                gameEndedOK = True
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False

                lblMessage.Visible = False
                lblRemaining.Visible = False
                lblCardTotal.Visible = False
                lblCardValue.Visible = False
                lblTimeBonus.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                lblGrandTotal.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False

                ' Reset the game info
                statusMakeBonus.Text = My.Resources.strWelcomeTo & " 5 Hand 21"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusBar.Refresh()
                ShowScoreTable(False)
                ' Showing the splash screen also randomises the logo positions and advances the
                ' tip counter.
                ShowSplashScreen(True)

                ' Enable game options changes
                mnuGameOptions.Enabled = True

                Me.Refresh()
            Else
                ' Resumes the game only if this call paused it and a game is still in progress;
                ' pressing pause a second time acts as the resume.
                If Not bGameWasPaused And g_bPlayingAGame Then
                    ' Simulate a pause click
                    cmdPause_Click(sender, e)
                End If
                ' Restart this blinking timer
                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
        ' Stays False on No, or when an exception occurs before the Yes teardown.
        Return gameEndedOK
    End Function
    ''' <summary>
    ''' Passes on the current card. Each face-up slot's image moves one place to the right, the
    ''' newly flipped card takes the first slot, and the button locks once the pass limit is
    ''' reached.
    ''' </summary>
    Private Sub cmdPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPass.Click
        Try
            ' Add this card to the face-up we have collected
            Select Case intPassedCardCount
                ' The shift copies from the highest slot down to slot 2, so no image is
                ' overwritten before it is copied. For example, with a count of 2 the code moves 3
                ' to 4, then 2 to 3, then 1 to 2. Counts of 5 or more match no case, so nothing
                ' shifts and slot 1 is simply replaced.
                Case 0
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 1
                    UpCard3.Image = UpCard2.Image
                    UpCard3.Visible = True
                    UpCard2.Image = UpCard1.Image
                    UpCard2.Visible = True
                Case 2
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
            End Select

            ' Get another card
            FlipACard(Deck0, Deck1, GameDeck, True)
            GameDeck.IncrementCard()
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            ' The tag keeps the card's value so that dropping it onto a hand can score it without
            ' looking the card up again.
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            UpdateDeckCards()

            If g_bPlaySounds Then
                Call MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            intPassedCardCount = intPassedCardCount + 1
            ' Equality is tested, so the button turns red and is disabled on exactly the pass that
            ' reaches intCardPassLimit.
            If intPassedCardCount = intCardPassLimit Then
                cmdPass.BackColor = Color.Red
                cmdPass.Enabled = False
            End If
            ' Remaining count is 52 minus the current card's number. For example, card number 10
            ' shows 42.
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPass_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts a blink by showing the eyes-closed image and arming the end timer that reopens them.
    ''' The next blink is then given a random delay from 2000 to 10000 ms, so the blinks do not fall
    ''' into a steady rhythm.
    ''' </summary>
    Private Sub tmrBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        tmrEndBlinkTimer.Enabled = True ' Start the end wink timer going
        tmrStartBlinkTimer.Interval = GetRandomNumber(2000, 10000, 0)
    End Sub

    ''' <summary>
    ''' Ends the blink by restoring the open-eyed image and stopping itself. The end timer therefore
    ''' fires once for each blink.
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        ' The same interval is reused for every blink, so each blink lasts as long as
        ' intDefaultTimeBonusLow milliseconds.
        tmrEndBlinkTimer.Interval = intDefaultTimeBonusLow
    End Sub
    ''' <summary>
    ''' Pauses a running, unpaused game when the window is minimised, so the game timers do not run
    ''' while the board cannot be seen.
    ''' </summary>
    Private Sub frm5Hand21_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame And Not bGamePaused Then
            Call cmdPause_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the animated start screen. Showing it randomises each logo's position,
    ''' direction and speed inside the same bounds that MoveSplashScreenObject bounces against,
    ''' deals five random card faces and starts the logo timer. The tip label is set in both cases,
    ''' but the tip counter advances only on show.
    ''' </summary>
    Private Sub ShowSplashScreen(ByVal Show As Boolean)
        Dim intLogoCounter As Integer
        Try
            If Show Then
                ' Initialize the splash screen object
                For intLogoCounter = 0 To objSplashScreenObject.LogoNumber
                    ' The horizontal range runs from 30 pixels in to 30 pixels short of the Play
                    ' button, minus the width of a logo, so logos never start over the buttons.
                    objSplashScreenObject.LogoLeft(intLogoCounter) = GetRandomNumber(30, cmdPlay.Left - 30 - picSplashScreen1.Width, 0)
                    objSplashScreenObject.LogoTop(intLogoCounter) = GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30, Me.Height - picSplashScreen1.Height - 90, 0)
                    ' Int(2 * Rnd()) is 0 or 1, so each direction is a coin flip.
                    objSplashScreenObject.LogoMoveLeft(intLogoCounter) = CBool(Int(2 * Rnd()) = 0)
                    objSplashScreenObject.LogoMoveUp(intLogoCounter) = CBool(Int(2 * Rnd()) = 0)
                    ' Int(10 * Rnd()) + 1 gives a step of 1 to 10 pixels per tick, and each logo
                    ' keeps its step until the next show.
                    objSplashScreenObject.LogoXDiff(intLogoCounter) = Int(10 * Rnd()) + 1
                    objSplashScreenObject.LogoYDiff(intLogoCounter) = Int(10 * Rnd()) + 1
                Next intLogoCounter
                ' The names are built as a rank from 1 to 13, a space, and a suit letter, for
                ' example "7 H". The fifth logo reuses hearts.
                picSplashScreen1.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " H")
                picSplashScreen2.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " S")
                picSplashScreen3.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " C")
                picSplashScreen4.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " D")
                picSplashScreen5.Image = GameDeck.GetACardImage(GetRandomNumber(1, 13, 0).ToString & " H")

            End If
            ' Starting or stopping the timer together with the visibility change means hidden
            ' logos are never moved.
            tmrLogoTimer.Enabled = Show
            picSplashScreen1.Visible() = Show
            picSplashScreen2.Visible() = Show
            picSplashScreen3.Visible() = Show
            picSplashScreen4.Visible() = Show
            picSplashScreen5.Visible() = Show
            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show
            ' Tips 1 to 16 map to fixed texts. Any other value, including the 0 left by the reset
            ' below, gets the options tip.
            Select Case intTipNumber
                Case 1
                    lblTip.Text = "5 Hand 21 uses a standard 52 card deck"
                Case 2
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3
                    lblTip.Text = "Your round score is a product of the time bonus and card points"
                Case 4
                    lblTip.Text = "You can drag cards from the deck to the desired column"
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
                    lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 14
                    lblTip.Text = "A day without sunshine is night"
                Case 15
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 16
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                ' After reset to 0, the increment below makes the next show display tip 1. For
                ' example, the 17 left after tip 16 shows this tip, resets to 0 and becomes 1.
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select
            ' Hiding leaves the counter unchanged, so the tip that next appears follows the last
            ' one shown.
            If Show Then
                intTipNumber = intTipNumber + 1
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Moves each of the five logos by one step per tick, using slots 1 to 5 of the shared splash
    ''' state.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogoTimer.Tick
        Try
            ' Move the splash screen objects
            MoveSplashScreenObject(picSplashScreen1, 1)
            MoveSplashScreenObject(picSplashScreen2, 2)
            MoveSplashScreenObject(picSplashScreen3, 3)
            MoveSplashScreenObject(picSplashScreen4, 4)
            MoveSplashScreenObject(picSplashScreen5, 5)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Moves one logo by its stored step and reverses its direction when it crosses a bound. The
    ''' stored position is updated first. The box is then placed one more step beyond that stored
    ''' value, so what is drawn runs one step ahead of what is stored.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
        Try
            ' Figure out where to move the Bitmap to next
            If objSplashScreenObject.LogoMoveUp(intObjectCounter) Then
                objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
                ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
            End If
            If objSplashScreenObject.LogoMoveLeft(intObjectCounter) Then
                objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
            Else
                objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
                ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
            End If

            ' The bounds are tested after moving, so a logo can overshoot by up to one step before
            ' it turns. Its direction flips only once the edge has been crossed.
            If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picSplashScreen1.Width Then
                objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
            End If
            ' The lower bound here is 120 pixels above the bottom, while the start range reaches
            ' 90. A logo placed between the two therefore turns upward on its first tick.
            If objSplashScreenObject.LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
            ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= Me.Height - picSplashScreen1.Height - 120 Then
                objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Shows a hand cursor over the hit, pass, take-score and stack controls only while a game is
    ''' running and not paused. The cursor is set late-bound through sender, so every handled
    ''' control needs a Cursor property.
    ''' </summary>
    Private Sub cmdButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHit1.MouseEnter, cmdHit2.MouseEnter, cmdHit3.MouseEnter, cmdHit4.MouseEnter, cmdHit5.MouseEnter, cmdPass.MouseEnter, cmdTakeScore.MouseEnter, Stack1a.MouseEnter, Stack1b.MouseEnter, Stack1c.MouseEnter, Stack1d.MouseEnter, Stack1e.MouseEnter, Stack2b.MouseEnter, Stack2c.MouseEnter, Stack2d.MouseEnter, Stack2e.MouseEnter, Stack2a.MouseEnter, Stack3b.MouseEnter, Stack3c.MouseEnter, Stack3d.MouseEnter, Stack3e.MouseEnter, Stack3a.MouseEnter, Stack4b.MouseEnter, Stack4c.MouseEnter, Stack4d.MouseEnter, Stack4e.MouseEnter, Stack4a.MouseEnter, Stack5b.MouseEnter, Stack5c.MouseEnter, Stack5d.MouseEnter, Stack5a.MouseEnter, Stack5e.MouseEnter
        If g_bPlayingAGame And Not bGamePaused Then
            sender.cursor = Cursors.Hand
        Else
            sender.cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the score table labels for grand totals of 96 to 105 together.
    ''' </summary>
    Private Sub ShowScoreTable(ByVal Show As Boolean)
        Try
            lbl96.Visible = Show
            lbl97.Visible = Show
            lbl98.Visible = Show
            lbl99.Visible = Show
            lbl100.Visible = Show
            lbl101.Visible = Show
            lbl102.Visible = Show
            lbl103.Visible = Show
            lbl104.Visible = Show
            lbl105.Visible = Show
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowScoreTable: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Loads a saved game's four random seeds from a comma-separated file and flags the game as
    ''' opened, so the next game can reproduce the same deals.
    ''' </summary>
    Private Sub mnuOpenFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpenFile.Click
        Dim strSavePath As String
        Dim strSegment As String = ""
        Try
            Dim objReader As StreamReader
            strSavePath = g_strAppPath & "Saved Games"
            'Create the saved game path if it doesn't exist
            If Dir(strSavePath, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(strSavePath)
            End If
            ' The name is cleared first because CBool of any DialogResult, Cancel included, is
            ' True. Only the empty-name test below stops a cancelled dialog from being read.
            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "5 Hand 21 Games (*.5ht)|*.5ht"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory() = strSavePath
            dlgOpenFile.Multiselect = False

            ' Reads the whole file, so any trailing line break written at save time ends up in the
            ' last segment.
            If CBool(dlgOpenFile.ShowDialog()) And dlgOpenFile.FileName() <> "" Then
                objReader = New StreamReader(dlgOpenFile.FileName)
                ' Get the random order back
                strSegment = objReader.ReadToEnd
                objReader.Close()
                dlgOpenFile.Dispose()
                ' Each step takes the text before the first comma and keeps the rest. For example,
                ' "12,34,56,78" gives 12, 34 and 56, leaving "78" for the fourth seed. With fewer
                ' than three commas, InStr returns 0, Left is given -1 and throws. The exception
                ' is logged, some seeds may already have been overwritten, and bOpenedSavedGame
                ' stays as it was.
                dRnd1Seed = Double.Parse(Strings.Left(strSegment, InStr(strSegment, ",") - 1), CultureInfo.InvariantCulture)
                strSegment = Mid(strSegment, InStr(strSegment, ",") + 1)
                dRnd2Seed = Double.Parse(Strings.Left(strSegment, InStr(strSegment, ",") - 1), CultureInfo.InvariantCulture)
                strSegment = Mid(strSegment, InStr(strSegment, ",") + 1)
                dRnd3Seed = Double.Parse(Strings.Left(strSegment, InStr(strSegment, ",") - 1), CultureInfo.InvariantCulture)
                strSegment = Mid(strSegment, InStr(strSegment, ",") + 1)
                ' The fourth seed takes everything left, including the line break from WriteLine.
                ' The load succeeds only if that text parses as a number.
                dRnd4Seed = Double.Parse(strSegment, CultureInfo.InvariantCulture)
                bOpenedSavedGame = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the four current seeds to a .5ht file as one comma-separated line, the format
    ''' mnuOpenFile_Click parses.
    ''' </summary>
    Private Sub mnuSaveFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSaveFile.Click
        Dim strSavePath As String
        Dim strGameFileName As String
        Try
            Dim objWriter As StreamWriter
            strSavePath = g_strAppPath & "Saved Games"
            'Create the saved game path if it doesn't exist
            If Dir$(strSavePath, FileAttribute.Directory) = "" Then
                Directory.CreateDirectory(strSavePath)
            End If
            dlgSaveFile.Filter = "5 Hand 21 Games (*.5ht)|*.5ht"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = strSavePath
            If dlgSaveFile.ShowDialog() <> DialogResult.OK Then dlgSaveFile.FileName = ""
            ' An empty name, as after a cancel, writes nothing.
            If dlgSaveFile.FileName <> "" Then
                strGameFileName = dlgSaveFile.FileName
                ' Save the seeds that allow the random sequences to be saved
                objWriter = New StreamWriter(strGameFileName, False)
                ' The writer was opened with append set to False, so an existing file is replaced
                ' by this single line. The order of the seeds must match the order the open
                ' handler parses them in.
                objWriter.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd4Seed.ToString(CultureInfo.InvariantCulture))
                objWriter.Flush()
                objWriter.Close()
            End If
            dlgSaveFile.Dispose()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
