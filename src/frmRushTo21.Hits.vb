Partial Public Class frmRushTo21
    Inherits System.Windows.Forms.Form

    Private Sub cmdHit2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHit2.Click, Stack2a.Click, Stack2b.Click, Stack2c.Click, Stack2d.Click, Stack2e.Click
        Try
            ' A paused game ignores clicks completely, so no card is placed and the deck does not
            ' advance.
            If bGamePaused Then Return
            ' Stack2a is never hidden, because an empty column shows the PhydeauxEmpty image in
            ' it, so its occupancy is tracked by bPopulated2; the four slots Stack2b to Stack2e
            ' use their own Visible property as the occupied flag. The first slot that is still
            ' free receives the up card's image and Tag.
            If Not bPopulated2 Then
                Stack2a.Image = UpCard1.Image
                Stack2a.Tag = UpCard1.Tag
                Stack2a.Refresh()
                bPopulated2 = True
            ElseIf Not Stack2b.Visible Then
                Stack2b.Image = UpCard1.Image
                Stack2b.Tag = UpCard1.Tag
                ' BringToFront makes the newly placed card overlap the cards already in the
                ' column.
                Stack2b.BringToFront()
                Stack2b.Visible = True
                Stack2b.Refresh()
            ElseIf Not Stack2c.Visible Then
                Stack2c.Image = UpCard1.Image
                Stack2c.Tag = UpCard1.Tag
                Stack2c.BringToFront()
                Stack2c.Visible = True
                Stack2c.Refresh()
            ElseIf Not Stack2d.Visible Then
                Stack2d.Image = UpCard1.Image
                Stack2d.Tag = UpCard1.Tag
                Stack2d.BringToFront()
                Stack2d.Visible = True
                Stack2d.Refresh()
            ElseIf Not Stack2e.Visible Then
                Stack2e.Image = UpCard1.Image
                Stack2e.Tag = UpCard1.Tag
                Stack2e.BringToFront()
                Stack2e.Visible = True
                Stack2e.Refresh()
            End If
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' The value is read from GameDeck.CurrentCard, which is still the card shown in
            ' UpCard1, so this must happen before IncrementCard at the end of the handler. Val
            ' turns the CardValue text into a number, and the next line caps it at
            ' intDefaultTwentyOneTimer.
            intCurrentCardValue = Val(GameDeck.CurrentCard.CardValue)
            If intCurrentCardValue > intDefaultTwentyOneTimer Then intCurrentCardValue = intDefaultTwentyOneTimer
            ' An ace counts as 11 only when that keeps the column under 22, and each such ace is
            ' counted in intAceCount2. A column total of 5 becomes 16 with one high ace. A column
            ' total of 12 would reach 23, so the ace stays at 1 and the total becomes 13.
            If intCurrentCardValue = 1 Then
                If (intTotalColumn2 + 11) < 22 Then
                    intCurrentCardValue = 11
                    intAceCount2 += 1
                End If
            End If
            ' If the incoming card would push the column over 21 while a high ace is counted, one
            ' ace is demoted by taking intDefaultTwentyOneTimer off the total before the card is
            ' added. Decrementing the count means each ace can be demoted only once.
            If ((intTotalColumn2 + intCurrentCardValue > 21) And (intAceCount2 > 0)) Then
                intAceCount2 -= 1
                intTotalColumn2 -= intDefaultTwentyOneTimer
            End If
            intTotalColumn2 += intCurrentCardValue
            lblTotal2.Text = intTotalColumn2.ToString
            ' The outcomes are tested in this order: bust, exactly 21, then five cards. A fifth
            ' card that makes exactly 21 is therefore scored as a 21, which calls
            ' UpdateScoreLabels, and not as a five-card bonus.
            If intTotalColumn2 > 21 Then
                cmdHit2.BackColor = Color.Red
                cmdHit2.Text = My.Resources.strBusted
                cmdHit2.Refresh()
                lblTotal2.ForeColor = Color.Red
                lblTotal2.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                ' A bust stops the blink timer, sets bBusted and hands over to TakeScore.
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                bBusted = True
                ' The Refresh calls above repaint the controls immediately because Sleep blocks
                ' the UI thread for 500 ms before TakeScore runs.
                MyAPI.Sleep(500)
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn2 = 21 Then
                ' Reaching 21 returns the column to its empty state: Stack2a shows the empty
                ' image, the other slots are hidden, and the populated flag, total and ace count
                ' are all zeroed. The next card played here then starts a fresh column.
                Stack2a.Image = My.Resources.PhydeauxEmpty
                Stack2a.Tag = ""
                Stack2b.Visible = False
                Stack2c.Visible = False
                Stack2d.Visible = False
                Stack2e.Visible = False
                bPopulated2 = False
                intTotalColumn2 = 0
                intAceCount2 = 0
                lblTotal2.Text = intTotalColumn2.ToString
                ' The 21 is recorded through UpdateScoreLabels first, and only then is the usual
                ' per-card intCardsUsedPoints added.
                UpdateScoreLabels()
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
            ElseIf Stack2e.Visible Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                Stack2a.Image = My.Resources.PhydeauxEmpty
                Stack2a.Tag = ""
                Stack2b.Visible = False
                Stack2c.Visible = False
                Stack2d.Visible = False
                Stack2e.Visible = False
                bPopulated2 = False
                intTotalColumn2 = 0
                intAceCount2 = 0
                lblTotal2.Text = intTotalColumn2.ToString
                dScore += intFiveCardPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                TwentyOneBar.Value = 0
                tmrTwentyOneTimer.Enabled = True
                lblMScore.ForeColor = Color.Lime
                lblMultiplier.ForeColor = Color.White
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
            End If

            ' Once scoring is done the deck advances: FlipACard runs, then IncrementCard, then
            ' UpCard1 takes the new current card's image and its value as Tag. UpdateDeckCards
            ' then hides one deck picture and counts the card, and it may end the game at 52
            ' cards.
            FlipACard(Deck0, Deck1, GameDeck, True)
            GameDeck.IncrementCard()
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            UpdateDeckCards()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdHit2_Click: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' This handler mirrors the column 2 handler exactly but touches only column 3's slots, flag,
    ''' total, ace count, button and label; a change to the rules must be made in all three
    ''' handlers.
    ''' </summary>
    Private Sub cmdHit3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHit3.Click, Stack3a.Click, Stack3b.Click, Stack3c.Click, Stack3d.Click, Stack3e.Click
        Try
            If bGamePaused Then Return
            ' Stack3a is tracked by bPopulated3 because it always stays visible, while Stack3b to
            ' Stack3e use Visible as their occupied flag.
            If Not bPopulated3 Then
                Stack3a.Image = UpCard1.Image
                Stack3a.Tag = UpCard1.Tag
                Stack3a.Refresh()
                bPopulated3 = True
            ElseIf Not Stack3b.Visible Then
                Stack3b.Image = UpCard1.Image
                Stack3b.Tag = UpCard1.Tag
                Stack3b.BringToFront()
                Stack3b.Visible = True
                Stack3b.Refresh()
            ElseIf Not Stack3c.Visible Then
                Stack3c.Image = UpCard1.Image
                Stack3c.Tag = UpCard1.Tag
                Stack3c.BringToFront()
                Stack3c.Visible = True
                Stack3c.Refresh()
            ElseIf Not Stack3d.Visible Then
                Stack3d.Image = UpCard1.Image
                Stack3d.Tag = UpCard1.Tag
                Stack3d.BringToFront()
                Stack3d.Visible = True
                Stack3d.Refresh()
            ElseIf Not Stack3e.Visible Then
                Stack3e.Image = UpCard1.Image
                Stack3e.Tag = UpCard1.Tag
                Stack3e.BringToFront()
                Stack3e.Visible = True
                Stack3e.Refresh()
            End If
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' The value must be read before IncrementCard; it is capped at
            ' intDefaultTwentyOneTimer, and an ace becomes 11 only while the column stays under
            ' 22.
            intCurrentCardValue = Val(GameDeck.CurrentCard.CardValue)
            If intCurrentCardValue > intDefaultTwentyOneTimer Then intCurrentCardValue = intDefaultTwentyOneTimer
            If intCurrentCardValue = 1 Then
                If (intTotalColumn3 + 11) < 22 Then
                    intCurrentCardValue = 11
                    intAceCount3 += 1
                End If
            End If
            ' One high ace is demoted by intDefaultTwentyOneTimer when the new card would take
            ' column 3 past 21.
            If ((intTotalColumn3 + intCurrentCardValue > 21) And (intAceCount3 > 0)) Then
                intAceCount3 -= 1
                intTotalColumn3 -= intDefaultTwentyOneTimer
            End If
            intTotalColumn3 += intCurrentCardValue
            lblTotal3.Text = intTotalColumn3.ToString
            ' Bust is tested before 21, and 21 before five cards, so a fifth card totalling 21
            ' scores as a 21.
            If intTotalColumn3 > 21 Then
                cmdHit3.BackColor = Color.Red
                cmdHit3.Text = My.Resources.strBusted
                cmdHit3.Refresh()
                lblTotal3.ForeColor = Color.Red
                lblTotal3.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                bBusted = True
                ' The UI thread is blocked for 500 ms so the repainted busted state shows before
                ' TakeScore.
                MyAPI.Sleep(500)
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn3 = 21 Then
                Stack3a.Image = My.Resources.PhydeauxEmpty
                Stack3a.Tag = ""
                Stack3b.Visible = False
                Stack3c.Visible = False
                Stack3d.Visible = False
                Stack3e.Visible = False
                bPopulated3 = False
                intTotalColumn3 = 0
                intAceCount3 = 0
                lblTotal3.Text = intTotalColumn3.ToString
                UpdateScoreLabels()
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
            ElseIf Stack3e.Visible Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                Stack3a.Image = My.Resources.PhydeauxEmpty
                Stack3a.Tag = ""
                Stack3b.Visible = False
                Stack3c.Visible = False
                Stack3d.Visible = False
                Stack3e.Visible = False
                bPopulated3 = False
                intTotalColumn3 = 0
                intAceCount3 = 0
                lblTotal3.Text = intTotalColumn3.ToString
                dScore += intFiveCardPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                TwentyOneBar.Value = 0
                tmrTwentyOneTimer.Enabled = True
                lblMScore.ForeColor = Color.Lime
                lblMultiplier.ForeColor = Color.White
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
            End If

            ' The deck advances only after the placed card has been scored, because scoring reads
            ' GameDeck.CurrentCard.
            FlipACard(Deck0, Deck1, GameDeck, True)
            GameDeck.IncrementCard()
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            UpdateDeckCards()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdHit3_Click: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' This handler repeats the column rules for column 4, using only column 4's slots, flag,
    ''' total, ace count, button and label.
    ''' </summary>
    Private Sub cmdHit4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHit4.Click, Stack4a.Click, Stack4b.Click, Stack4c.Click, Stack4d.Click, Stack4e.Click
        Try
            If bGamePaused Then Return
            ' Stack4a's occupancy lives in bPopulated4, while the later slots use Visible.
            If Not bPopulated4 Then
                Stack4a.Image = UpCard1.Image
                Stack4a.Tag = UpCard1.Tag
                Stack4a.Refresh()
                bPopulated4 = True
            ElseIf Not Stack4b.Visible Then
                Stack4b.Image = UpCard1.Image
                Stack4b.Tag = UpCard1.Tag
                Stack4b.BringToFront()
                Stack4b.Visible = True
                Stack4b.Refresh()
            ElseIf Not Stack4c.Visible Then
                Stack4c.Image = UpCard1.Image
                Stack4c.Tag = UpCard1.Tag
                Stack4c.BringToFront()
                Stack4c.Visible = True
                Stack4c.Refresh()
            ElseIf Not Stack4d.Visible Then
                Stack4d.Image = UpCard1.Image
                Stack4d.Tag = UpCard1.Tag
                Stack4d.BringToFront()
                Stack4d.Visible = True
                Stack4d.Refresh()
            ElseIf Not Stack4e.Visible Then
                Stack4e.Image = UpCard1.Image
                Stack4e.Tag = UpCard1.Tag
                Stack4e.BringToFront()
                Stack4e.Visible = True
                Stack4e.Refresh()
            End If
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            intCurrentCardValue = Val(GameDeck.CurrentCard.CardValue)
            If intCurrentCardValue > intDefaultTwentyOneTimer Then intCurrentCardValue = intDefaultTwentyOneTimer
            ' Column 4 applies the same ace rule: 11 only if the total stays under 22, otherwise
            ' 1.
            If intCurrentCardValue = 1 Then
                If (intTotalColumn4 + 11) < 22 Then
                    intCurrentCardValue = 11
                    intAceCount4 += 1
                End If
            End If
            ' Only aces that were counted high in intAceCount4 can be demoted here, one per
            ' over-21 card.
            If ((intTotalColumn4 + intCurrentCardValue > 21) And (intAceCount4 > 0)) Then
                intAceCount4 -= 1
                intTotalColumn4 -= intDefaultTwentyOneTimer
            End If
            intTotalColumn4 += intCurrentCardValue
            lblTotal4.Text = intTotalColumn4.ToString
            ' This is the same outcome order as the other columns: bust, then exactly 21, then a
            ' full five-card column.
            If intTotalColumn4 > 21 Then
                cmdHit4.BackColor = Color.Red
                cmdHit4.Text = My.Resources.strBusted
                cmdHit4.Refresh()
                lblTotal4.ForeColor = Color.Red
                lblTotal4.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                bBusted = True
                MyAPI.Sleep(500)
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn4 = 21 Then
                Stack4a.Image = My.Resources.PhydeauxEmpty
                Stack4a.Tag = ""
                Stack4b.Visible = False
                Stack4c.Visible = False
                Stack4d.Visible = False
                Stack4e.Visible = False
                bPopulated4 = False
                intTotalColumn4 = 0
                intAceCount4 = 0
                lblTotal4.Text = intTotalColumn4.ToString
                UpdateScoreLabels()
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
            ElseIf Stack4e.Visible Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)
                Stack4a.Image = My.Resources.PhydeauxEmpty
                Stack4a.Tag = ""
                Stack4b.Visible = False
                Stack4c.Visible = False
                Stack4d.Visible = False
                Stack4e.Visible = False
                bPopulated4 = False
                intTotalColumn4 = 0
                intAceCount4 = 0
                lblTotal4.Text = intTotalColumn4.ToString
                dScore += intFiveCardPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                TwentyOneBar.Value = 0
                tmrTwentyOneTimer.Enabled = True
                lblMScore.ForeColor = Color.Lime
                lblMultiplier.ForeColor = Color.White
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                dScore += intCardsUsedPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
            End If

            ' The next card is dealt into UpCard1 only after column 4's result has been scored.
            FlipACard(Deck0, Deck1, GameDeck, True)
            GameDeck.IncrementCard()
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            UpdateDeckCards()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdHit4_Click: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Records one more 21. The counter goes up, the multiplier grows by intTwentyOnePoints, and
    ''' the bonus label shows multiplier times counter. For example, if the multiplier is 300 after
    ''' this update on the third 21, the bonus shows 900. The method also switches the decorative
    ''' picture, starts the end-blink timer, and restarts TwentyOneBar and its timer.
    ''' </summary>
    Private Sub UpdateScoreLabels()
        Try
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            intTwentyOneCounter += 1 : lbl21Count.Text = intTwentyOneCounter.ToString : lbl21Count.Refresh()
            ' Format returns text with group separators, which VB converts back when it is
            ' assigned to intMultiplier.
            intMultiplier = Format(intMultiplier + intTwentyOnePoints, "#,###,###")
            lblMScore.Text = Format(intMultiplier, "#,###,###")
            lblBonusS.Text = Format(intMultiplier * intTwentyOneCounter, "#,###,###")
            picDecorative1.Image = My.Resources.PhydeauxWithCards
            ' The end-blink timer is set to tick every 500 ms.
            tmrEndBlinkTimer.Interval = 500
            tmrEndBlinkTimer.Enabled = True
            ' TwentyOneBar restarts from zero each time a 21 is made, and the same colours are set
            ' as in the five-card branch.
            TwentyOneBar.Value = 0
            tmrTwentyOneTimer.Enabled = True
            lblMScore.ForeColor = Color.Lime
            lblMultiplier.ForeColor = Color.White
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateScoreLabels: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Hides one face-down deck picture for each card dealt and counts the cards used; reaching 52
    ''' ends the game.
    ''' </summary>
    Public Sub UpdateDeckCards()
        Try
            ' This is called after IncrementCard, so CardNumber is the newly current card.
            ' CardNumber 1 gives 51 and hides Deck52, and CardNumber 52 gives 0, which leaves
            ' Deck1 visible but shows the empty image. Values outside 0 to 51 match no case and
            ' hide nothing.
            Select Case (52 - GameDeck.CurrentCard.CardNumber)
                Case 51
                    Deck52.Visible = False
                Case 50
                    Deck51.Visible = False
                Case 49
                    Deck50.Visible = False
                Case 48
                    Deck49.Visible = False
                Case 47
                    Deck48.Visible = False
                Case 46
                    Deck47.Visible = False
                Case 45
                    Deck46.Visible = False
                Case 44
                    Deck45.Visible = False
                Case 43
                    Deck44.Visible = False
                Case 42
                    Deck43.Visible = False
                Case 41
                    Deck42.Visible = False
                Case 40
                    Deck41.Visible = False
                Case 39
                    Deck40.Visible = False
                Case 38
                    Deck39.Visible = False
                Case 37
                    Deck38.Visible = False
                Case 36
                    Deck37.Visible = False
                Case 35
                    Deck36.Visible = False
                Case 34
                    Deck35.Visible = False
                Case 33
                    Deck34.Visible = False
                Case 32
                    Deck33.Visible = False
                Case 31
                    Deck32.Visible = False
                Case 30
                    Deck31.Visible = False
                Case 29
                    Deck30.Visible = False
                Case 28
                    Deck29.Visible = False
                Case 27
                    Deck28.Visible = False
                Case 26
                    Deck27.Visible = False
                Case 25
                    Deck26.Visible = False
                Case 24
                    Deck25.Visible = False
                Case 23
                    Deck24.Visible = False
                Case 22
                    Deck23.Visible = False
                Case 21
                    Deck22.Visible = False
                Case 20
                    Deck21.Visible = False
                Case 19
                    Deck20.Visible = False
                Case 18
                    Deck19.Visible = False
                Case 17
                    Deck18.Visible = False
                Case 16
                    Deck17.Visible = False
                Case 15
                    Deck16.Visible = False
                Case 14
                    Deck15.Visible = False
                Case 13
                    Deck14.Visible = False
                Case 12
                    Deck13.Visible = False
                Case 11
                    Deck12.Visible = False
                Case 10
                    Deck11.Visible = False
                Case 9
                    Deck10.Visible = False
                Case 8
                    Deck9.Visible = False
                Case 7
                    Deck8.Visible = False
                Case 6
                    Deck7.Visible = False
                Case 5
                    Deck6.Visible = False
                Case 4
                    Deck5.Visible = False
                Case 3
                    Deck4.Visible = False
                Case 2
                    Deck3.Visible = False
                Case 1
                    Deck2.Visible = False
                Case 0
                    Deck1.Image = My.Resources.PhydeauxEmpty
            End Select
            ' intCardsUsed goes up on every call, independently of CardNumber, and the 52nd call
            ' ends the game through TakeScore.
            intCardsUsed += 1
            lblUsed.Text = intCardsUsed.ToString
            If intCardsUsed = 52 Then TakeScore()
            ' When the last card is current, the pass button is disabled and shown in red.
            If GameDeck.CurrentCard.CardNumber = 52 Then
                cmdPass.Enabled = False
                cmdPass.BackColor = Color.Red
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " + ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
