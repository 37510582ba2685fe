Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes a card that was left stranded and charges intCardDeductionPoints for it. The card's
    ''' Tag marks whether it still holds a card: an empty Tag means it was already cleared, so the
    ''' function returns False and nothing is charged. Otherwise it returns True so the caller can
    ''' count the orphan. ByRef is not needed for the changes made here, because the PictureBox's
    ''' properties are changed in place.
    ''' </summary>
    Private Function CheckForOrphanedCards(ByRef GameCard As PictureBox, IsTopRow As Boolean) As Boolean

        CheckForOrphanedCards = False

        Try

            ' Stops here on an already-empty slot, so a card checked twice is charged only once.
            If GameCard.Tag = "" Then Exit Function

            ' Clears the Tag first so that later checks of this same card take the early exit
            ' above.
            GameCard.Tag = ""

            ' The result is set to True before any display work. If a later step throws, the
            ' caller still sees the card as removed, even though the catch block skips the rest of
            ' the scoring.
            CheckForOrphanedCards = True

            'Set the card to either an Empty picture or to invisible depending
            'on the position of the card.
            If IsTopRow Then
                ' Top-row slots stay on screen showing the empty image, and other slots are hidden
                ' entirely.
                GameCard.Image = My.Resources.PhydeauxEmpty
            Else
                GameCard.Visible = False
            End If

            ' Repaints right away so the removal shows before the sound and the message text
            ' update.
            Refresh()

            If g_bPlaySounds Then _
                MyAPI.sndPlaySound(Aud_Click, 1)

            ' The score can go below zero. For example, with dScore at 1500 and a deduction of 50,
            ' the new score is 1450, and the label further down shows it as "1,450".
            dScore = dScore - intCardDeductionPoints

            ' The message shows the deduction per card, not a running total, so it reads the same
            ' however many orphans are found in a row.
            lblMessage.Text = My.Resources.strOrphanedCard & ":" & vbNewLine & "-" & intCardDeductionPoints.ToString & " " & My.Resources.strEach

            lblMessage.Visible = True

            lblMessage.Refresh()

            lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")

            lblScore.Refresh()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForOrphanedCards: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' Resets counters, labels and card slots for a new round without dealing any cards. It leaves
    ''' the game unpaused, disables file open and save while play is running, and turns the Play
    ''' command into End Game.
    ''' </summary>
    Private Sub InitializeRound()

        Try
            'Prepare the round information display
            If intRound < 3 Then
                ' Rounds below 3 show their number, for example "Round: 1". Any round of 3 or more
                ' shows the bonus-round text instead.
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If
            lblMessage.Visible = False
            ' These title labels belong to the menu screen and are hidden once a round starts.
            lblZalbeVanPresents.Visible = False   'From menu to game
            lblGameName.Visible = False 'From menu to game
            lblPartOf.Visible = False   'From menu to game
            lblRound.Visible = True

            'Reset the round counters and their labels.
            intRuns = 0
            ' intRuns, intTriples and intFlush are cleared together with their labels, so the
            ' counts and the display start the round in agreement.
            intTriples = 0
            intFlush = 0
            lblTriples.Text = My.Resources.strTriples & ": 0"
            lblRuns.Text = My.Resources.strRuns & ": 0"
            lblFlush.Text = My.Resources.strFlushes & ": 0"

            lblTriples.Visible = True
            lblFlush.Visible = True
            lblRuns.Visible = True
            lblHighScore.Visible = True
            lblScore.Visible = True

            lblRemaining.Text = My.Resources.strCardsUsed & ": 0"
            lblRemaining.Visible = True

            ' Removes the selection look from all twelve up-card slots before the deck is shown
            ' again.
            DeselectUpCards()

            'Set the Border Style to None, to make sure no card is selected.
            UpCard1.BorderStyle = Windows.Forms.BorderStyle.None
            'Don't grey out highlighted up card
            UpCard1.BackColor = Color.Transparent
            'Don't shrink image in highlighted up card
            UpCard1.Padding = New Padding(0)

            ' ClearTags runs after the display reset, so no slot keeps a Tag from the previous
            ' round. CheckForOrphanedCards treats an empty Tag as meaning no card.
            ClearTags()

            ' Starts the random blink cycle handled by the two blink timer Tick handlers.
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True

            ' File open and save stay off during a round. EndGame turns them back on.
            mnuOpenFile.Enabled = False
            mnuSaveFile.Enabled = False

            intCardsUsed = 0
            bGamePaused = False

            TimerBar.Visible = True
            lblTimeRemaining.Visible = True

            ' The timer bar starts at zero for each round. Its Maximum is set from intTimeLimit in
            ' the options handler.
            TimerBar.Value = 0

            UpdateDeckCardImage()

            'Show Pile Cards
            UpCard1a.Image = My.Resources.PhydeauxEmpty
            ' Every column shows only its first slot, with the empty image. The b and c slots are
            ' hidden until cards are dealt into them.
            UpCard2a.Image = My.Resources.PhydeauxEmpty
            UpCard3a.Image = My.Resources.PhydeauxEmpty
            UpCard4a.Image = My.Resources.PhydeauxEmpty

            UpCard1a.Visible = True
            UpCard2a.Visible = True
            UpCard3a.Visible = True
            UpCard4a.Visible = True

            UpCard1b.Visible = False
            UpCard2b.Visible = False
            UpCard3b.Visible = False
            UpCard4b.Visible = False

            UpCard1c.Visible = False
            UpCard2c.Visible = False
            UpCard3c.Visible = False
            UpCard4c.Visible = False

            ' The three piles start empty but visible, so they can be clicked through
            ' UpCard_Click.
            Pile1.Image = My.Resources.PhydeauxEmpty
            Pile2.Image = My.Resources.PhydeauxEmpty
            Pile3.Image = My.Resources.PhydeauxEmpty

            Pile1.Visible = True
            Pile2.Visible = True
            Pile3.Visible = True

            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdPause.Enabled = True
            cmdTakeScore.Enabled = True
            mnuPause.Enabled = True
            ' The Play button now ends the game, and EndGame switches the text back to Play.
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD

            Refresh()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Shows one dealt card face down using the deck's current design image, then waits 10
    ''' milliseconds. The short sleep after Refresh makes each card appear on its own when this is
    ''' called several times in a row, but it also blocks the UI thread for that time.
    ''' </summary>
    Private Sub DealACard(CardToDeal As PictureBox)

        Try

            Dim TimeSpan As Integer = 10

            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True

            CardToDeal.Refresh()

            MyAPI.Sleep(TimeSpan)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealACard: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    Private Sub mnuPlaySounds_Click(sender As Object, e As EventArgs) Handles mnuPlaySounds.Click

        Try

            ' Flips the checked state and g_bPlaySounds together, so the menu check and the sound
            ' flag always match.
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If

            ' Saves the new state as the text "True" or "False" under the suite's General
            ' settings, so it lasts into later sessions.
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(mnuPlaySounds.Checked))

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    Private Sub tmrBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrStartBlinkTimer.Tick

        ' Each tick of the start timer starts the one-shot end timer, then sets a new interval
        ' from GetRandomNumber(2000, 10000, 0). This makes the gap until the next blink vary from
        ' one blink to the next.
        tmrEndBlinkTimer.Enabled = True
        Dim r = GetRandomNumber(2000, 10000, 0)
        ' CInt is needed because the value from GetRandomNumber is converted before it is assigned
        ' to Interval.
        tmrStartBlinkTimer.Interval = CInt(r)

    End Sub

    Private Sub tmrEndBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrEndBlinkTimer.Tick
        ' Puts back the normal decorative image, then turns itself off so it fires only once for
        ' each start-timer tick.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        ' The interval is reset to 100 milliseconds, so the next blink is restored 100
        ' milliseconds after it starts.
        tmrEndBlinkTimer.Interval = 100
    End Sub

    ''' <summary>
    ''' Public version of the UpCard1 reset that InitializeRound also does inline. EndGame calls it
    ''' together with the other deselect routines.
    ''' </summary>
    Public Sub DeselectUpCard()
        'Petty Formatting

        'Set the Border Style to None, to make sure no card is selected.
        UpCard1.BorderStyle = Windows.Forms.BorderStyle.None
        'Don't grey out highlighted up card
        UpCard1.BackColor = Color.Transparent
        'Don't shrink image in highlighted up card
        UpCard1.Padding = New Padding(0)
    End Sub

    ''' <summary>
    ''' Asks the player to confirm quitting, and pauses the game while the question is open. It
    ''' returns True only when the player answers Yes and the game is torn down. It uses
    ''' cmdPause_Click as a toggle: one call pauses, and a second call resumes.
    ''' </summary>
    Private Function EndGame(sender As Object, e As EventArgs) As Boolean

        EndGame = False

        Try

            ' Remembers whether the game was already paused, so answering No does not resume a
            ' game the player had paused on purpose.
            Dim l_bWasPaused As Boolean = False

            EndGame = False

            'Pause game to buy time to ask if you want to quit.
            If bGamePaused = False Then
                cmdPause_Click(sender, e)
            Else
                l_bWasPaused = True
            End If

            ' Stops the blink cycle and shows the frown image during the question. Both are
            ' restored if the player answers No.
            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, vbQuestion + vbYesNo, "Flip Three") = MsgBoxResult.Yes Then

                ' Tear-down order: the Tags are cleared and all cards are hidden or deselected
                ' before the buttons and labels are set back to the menu state.
                ClearTags()
                HideUpCards()
                DeselectUpCards()
                DeselectPileCards()
                DeselectUpCard()
                ShowDeckCards(False)

                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD

                ' After a game ends, the Pause button becomes Replay and stays enabled, while Take
                ' Score is disabled.
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                cmdTakeScore.Enabled = False
                mnuPause.Enabled = True
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                EndGame = True
                ' g_bPlayingAGame goes False here. The No branch and mnuGameOptions_Click check
                ' this flag before they toggle pause.
                g_bPlayingAGame = False

                bOpenedSavedGame = False
                bReplay = False

                lblMessage.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                lblTriples.Visible = False
                lblFlush.Visible = False
                lblRuns.Visible = False
                lblRemaining.Visible = False
                TimerBar.Visible = False

                picDecorative1.Visible = False

                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Flip Three"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""

                StatusBar.Refresh()
                ' Stops the game timer so no more time passes after the game ends.
                tmrGameTimer.Enabled = False
                ShowSplashScreen(True)

                ' Options can be changed again now that no round is running.
                mnuGameOptions.Enabled = True

                Refresh()
            Else
                'Pause again if they choose to not quit.
                If Not l_bWasPaused And g_bPlayingAGame Then
                    ' Resumes play only if this method paused the game and a game is still in
                    ' progress.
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
    ''' Shows or hides all 52 deck card boxes in one call. EndGame passes False to clear the table.
    ''' </summary>
    Private Sub ShowDeckCards(Show As Boolean)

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

    Private Sub mnuGameOptions_Click(sender As Object, e As EventArgs) Handles mnuGameOptions.Click

        ' Records the pause state before any change, so the game is resumed at the end only if
        ' this handler paused it.
        Dim bWasPaused = bGamePaused
        ' The options dialog is created before the Try block and disposed in the Finally block.
        Dim frmOptions As New frmFlipThreeOptions

        Try

            If g_bPlayingAGame And bGamePaused = False Then
                cmdPause_Click(sender, e)
            End If
            'Store all the current Set Constants in a form
            frmOptions.TimeLimit = intTimeLimit
            frmOptions.CardDeductionPoints = intCardDeductionPoints
            frmOptions.RunPoints = intRunPoints
            frmOptions.TriplePoints = intTriplePoints
            frmOptions.FlushPoints = intFlushPoints
            frmOptions.TimeRemainingPoints = intTimeRemainingPoints
            frmOptions.ScoreForBonus = dScoreforBonus
            frmOptions.DeckCompletionBonus = CInt(dDeckCompletionPoints)

            'If you click OK then udpate your score scheme and inform player on
            'how to make the bonus.
            If frmOptions.ShowDialog = DialogResult.OK Then
                ' Val reads the leading number of each combo box's text and gives 0 when there is
                ' none. CInt then rounds, so for example a text of "60" sets a 60 time limit.
                intTimeLimit = CInt(Val(frmOptions.cboTimeLimitScore.Text))
                dDeckCompletionPoints = Val(frmOptions.cboDeckCompletion.Text)
                intCardDeductionPoints = CInt(Val(frmOptions.cboCardDeduction.Text))
                intRunPoints = CInt(Val(frmOptions.cboRunPoints.Text))
                intTriplePoints = CInt(Val(frmOptions.cboTriplePoints.Text))
                intFlushPoints = CInt(Val(frmOptions.cboFlushPoints.Text))
                intTimeRemainingPoints = CInt(Val(frmOptions.cboTimeRemaining.Text))
                dScoreforBonus = Val(frmOptions.cboScoreForBonus.Text)
                'Set Time bar maximum
                TimerBar.Maximum = intTimeLimit
                ' Tells the player the new bonus target, for example 50000 formatted as "50,000".
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If

            'Do this small routine which will work in V-Flip as well
            If CheckForDefaultSettings() = False Then
                ' These checks run whether the dialog was accepted or cancelled. GetSetting
                ' returns text that is converted to Boolean here, and its default of True means
                ' the warning keeps showing until the player ticks "do not show".
                If GetSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring On", CStr(True)) Then
                    Dim l_Form = New frmCustomizedOptions
                    l_Form.lbInfo.Text = My.Resources.strWarningCustomOptions
                    l_Form.ShowDialog()
                    If l_Form.chkDoNotShow.Checked Then
                        ' Turns off only the custom-scoring warning. The warning about default
                        ' settings has its own key.
                        SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring On", CStr(False))
                    End If
                    l_Form.Dispose()
                End If
            Else
                ' When the settings match the defaults, a separate notice is shown once,
                ' controlled by the "Custom Scoring Off" key.
                If GetSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring Off", CStr(True)) Then
                    Dim l_Form = New frmCustomizedOptions
                    l_Form.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault
                    l_Form.ShowDialog()
                    If l_Form.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "Custom Scoring Off", CStr(False))
                    End If
                    l_Form.Dispose()
                End If
            End If

            'Resume this game if a game is being played and it was not paused before.
            If g_bPlayingAGame And bWasPaused = False Then
                ' Calls cmdPause_Click again to undo the pause made at the start of this handler.
                cmdPause_Click(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            oLogWriter.Flush()
        Finally
            frmOptions.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Removes the highlight from all twelve up-card slots by resetting the three properties that
    ''' mark a selection: border, grey background and padding.
    ''' </summary>
    Private Sub DeselectUpCards()

        Try

            UpCard1a.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard1a.BackColor = Color.Transparent
            UpCard1a.Padding = New Padding(0)

            UpCard2a.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard2a.BackColor = Color.Transparent
            UpCard2a.Padding = New Padding(0)

            UpCard3a.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard3a.BackColor = Color.Transparent
            UpCard3a.Padding = New Padding(0)

            UpCard4a.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard4a.BackColor = Color.Transparent
            UpCard4a.Padding = New Padding(0)

            UpCard1b.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard1b.BackColor = Color.Transparent
            UpCard1b.Padding = New Padding(0)

            UpCard2b.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard2b.BackColor = Color.Transparent
            UpCard2b.Padding = New Padding(0)

            UpCard3b.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard3b.BackColor = Color.Transparent
            UpCard3b.Padding = New Padding(0)

            UpCard4b.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard4b.BackColor = Color.Transparent
            UpCard4b.Padding = New Padding(0)

            UpCard1c.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard1c.BackColor = Color.Transparent
            UpCard1c.Padding = New Padding(0)

            UpCard2c.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard2c.BackColor = Color.Transparent
            UpCard2c.Padding = New Padding(0)

            UpCard3c.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard3c.BackColor = Color.Transparent
            UpCard3c.Padding = New Padding(0)

            UpCard4c.BorderStyle = Windows.Forms.BorderStyle.None
            UpCard4c.BackColor = Color.Transparent
            UpCard4c.Padding = New Padding(0)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in DeselectUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Resets the same three selection properties on the three piles.
    ''' </summary>
    Private Sub DeselectPileCards()

        Try

            Pile1.BorderStyle = Windows.Forms.BorderStyle.None
            Pile1.BackColor = Color.Transparent
            Pile1.Padding = New Padding(0)

            Pile2.BorderStyle = Windows.Forms.BorderStyle.None
            Pile2.BackColor = Color.Transparent
            Pile2.Padding = New Padding(0)

            Pile3.BorderStyle = Windows.Forms.BorderStyle.None
            Pile3.BackColor = Color.Transparent
            Pile3.Padding = New Padding(0)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in DeselectPileCards: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether a clicked card may be taken. Each column stacks a, b and c slots, and a slot
    ''' can be taken only when the next slot down in its column is hidden. For example, clicking
    ''' UpCard2a while UpCard2b is visible returns False. Pile cards and any c slot match no test,
    ''' so they always return True.
    ''' </summary>
    Private Function CheckForLegalMove(sender As Object) As Boolean

        CheckForLegalMove = True

        Try

            ' sender.name is resolved at run time, so any sender whose Name matches one of the
            ' strings below is tested.
            If sender.name = "UpCard1a" Then
                If UpCard1b.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard1b" Then
                If UpCard1c.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard2a" Then
                If UpCard2b.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard2b" Then
                If UpCard2c.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard3a" Then
                If UpCard3b.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard3b" Then
                If UpCard3c.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard4a" Then
                If UpCard4b.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

            If sender.name = "UpCard4b" Then
                If UpCard4c.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForLegalMove: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' One handler serves all twelve up-card slots and the three piles. While the game is paused,
    ''' clicks are ignored.
    ''' </summary>
    Private Sub UpCard_Click(sender As Object, e As EventArgs) Handles UpCard1a.Click, UpCard1b.Click, UpCard1c.Click, UpCard2a.Click, UpCard2b.Click, UpCard2c.Click, UpCard3a.Click _
        , UpCard3b.Click, UpCard3c.Click, UpCard4a.Click, UpCard4b.Click, UpCard4c.Click, Pile1.Click, Pile2.Click, Pile3.Click

        Try

            If bGamePaused = True Then
                Exit Sub
            End If

            'Set the bMouseIsDown = TRUE, this variable will be used
            'to tell of the mouse button is pressed and the CardMouseUp
            'will function accordingly.
            bMouseIsDown = True

        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpCard_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

End Class
