Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Functions_Library

Partial Public Class frm5Hand21
    Inherits Form

#Region "Five Hand - 21"
    ' Hit button controls
    Private Sub cmdHit1_Click(sender As Object, e As EventArgs) Handles cmdHit1.Click, Stack1a.Click, Stack1b.Click, Stack1c.Click, Stack1d.Click, Stack1e.Click
        ' Deals the next card from GameDeck into one of five columns when that column's hit button
        ' or any card picture in it is clicked, and keeps a running total for each column. An ace
        ' scores 11 when that fits, and a soft ace drops back to 1 when the column would go over
        ' 21. Every handler runs in the same order: flip a card, copy UpCard1 into the column's
        ' first empty slot, score the card, react to a bust or to 21, then advance GameDeck, load
        ' the next card into UpCard1 and hide one deck picture through UpdateDeckCards. The five
        ' handlers share intCurrentCardValue, UpCard1, GameDeck, bBusted, picDecorative1 and the
        ' blink timers. Each column keeps its own total, ace count, populated flag and score
        ' timer, and a bust in any column calls TakeScore and leaves the handler.
        Try
            ' Clicks while paused or on a locked column are dropped before anything is drawn, so no
            ' card leaves the deck and no total changes.
            If bGamePaused = True Or Not cmdHit1.Enabled Then Exit Sub
            ' FlipACard runs first. The value scored below is read from GameDeck.CurrentCard,
            ' which these handlers only advance at their end, so the placed image and the scored
            ' value come from the same deck position.
            FlipACard(Deck0, Deck1, GameDeck, True)
            ' Stack1a is never shown or brought to front here, so bPopulated1 rather than Visible
            ' records whether it holds a card. Slots b to e are then filled in order by taking the
            ' first hidden one.
            If bPopulated1 = False Then
                Stack1a.Image = UpCard1.Image
                Stack1a.Tag = UpCard1.Tag
                Stack1a.Refresh()
                bPopulated1 = True
            ElseIf Stack1b.Visible = False Then
                Stack1b.Image = UpCard1.Image
                Stack1b.Tag = UpCard1.Tag
                ' BringToFront moves each new card to the top of the z-order, so the newest card
                ' draws above any earlier picture it overlaps.
                Stack1b.BringToFront()
                Stack1b.Visible = True
                Stack1b.Refresh()
            ElseIf Stack1c.Visible = False Then
                Stack1c.Image = UpCard1.Image
                Stack1c.Tag = UpCard1.Tag
                Stack1c.BringToFront()
                Stack1c.Visible = True
                Stack1c.Refresh()
            ElseIf Stack1d.Visible = False Then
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
                ' Filling the fifth slot caps the column at five cards: the hit button is
                ' disabled, turned red and shows the locked text.
                cmdHit1.Enabled = False
                cmdHit1.BackColor = Color.Red
                cmdHit1.Text = My.Resources.strLocked
            End If
            ' The label shows 52 minus CardNumber of the card just dealt, so CardNumber 10 shows
            ' 42. It is written before IncrementCard and does not yet count the card now previewed
            ' in UpCard1.
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber)
            ' Val takes the leading number of CardValue and CInt makes it an Integer. Anything
            ' above 10 is clamped, so 11, 12 and 13 all score 10.
            intCurrentCardValue = CInt(Val(GameDeck.CurrentCard.CardValue))
            If intCurrentCardValue > 10 Then
                intCurrentCardValue = 10
            End If
            'Changed for House Rules 2
            ' Ace counts as 1 or 11
            If intCurrentCardValue = 1 Then
                ' An ace scores 11 only if the column then stays at 21 or less. A total of 10
                ' becomes 21, while a total of 11 takes the ace as 1 and reaches 12. intAceCount1
                ' counts aces currently scored as 11.
                If intTotalColumn1 + 11 < 22 Then
                    intCurrentCardValue = 11
                    intAceCount1 += 1
                End If
            End If
            'If player over 21 count an Ace as 1 if there are any Aces in their hand.
            If (intTotalColumn1 + intCurrentCardValue > 21) And (intAceCount1 > 0) Then
                ' Before the new card is added, one soft ace is turned into 1 by taking 10 off the
                ' total. Example: a soft 16 (ace plus 5) drawing 8 would reach 24, so the total
                ' drops to 6 and the 8 brings it to 14. A soft ace needs a total of at least 11,
                ' so a second ace always scores 1 and the count stays at 0 or 1.
                intAceCount1 -= 1
                intTotalColumn1 -= 10
            End If
            intTotalColumn1 += intCurrentCardValue
            ' The shown total is the same value the bust and 21 checks use below.
            lblTotal1.Text = intTotalColumn1.ToString
            'Check for Player Bust and game over
            If intTotalColumn1 > 21 Then
                ' A bust in this column also hides the Deck0 picture and repaints the whole form
                ' before the rest of the bust display.
                Deck0.Visible = False
                Refresh()
                ' Each bust change gets an explicit Refresh because the handler then pauses and
                ' calls TakeScore on the same thread, before the form would repaint on its own.
                Cursor = Cursors.Default
                cmdHit1.BackColor = Color.Red
                cmdHit1.Text = My.Resources.strBusted
                cmdHit1.Refresh()
                lblTotal1.ForeColor = Color.Red
                lblTotal1.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                ' bBusted is set before TakeScore is called, so the flag is already True while
                ' scoring runs.
                bBusted = True
                MyAPI.Sleep(500)
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn1 = 21 Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrEndBlinkTimer.Interval = 500
                tmrEndBlinkTimer.Enabled = True
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            ' The score timer for this column starts on every deal that did not bust.
            tmrMoveScore1.Enabled = True
            ' Increment and flip next card
            GameDeck.IncrementCard()
            ' After IncrementCard, UpCard1 previews the next card. Because UpCard1 is shared, that
            ' card goes to whichever column is clicked next.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            'Update the number of cards left in the deck
            UpdateDeckCards()
            Exit Sub
        Catch ex As Exception
            ' Errors are only logged and flushed. Anything changed before the failure, such as a
            ' placed picture, a total or the deck position, stays as it is.
            oLogWriter.WriteLine("Error in cmdHit1_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Hides one picture of the drawn deck per call, chosen by the cards left after the deal: a
    ''' remaining count n from 1 to 51 hides Deck(n+1). Example: CardNumber 5 leaves 47 and hides
    ''' Deck48. Deck0 and Deck1 are never touched here, and a count outside 0 to 51 matches no case
    ''' and changes nothing.
    ''' </summary>
    Public Sub UpdateDeckCards()
        ' /// Makes the cards in the deck disappear as the player draws cards.
        Try
            ' Every handler calls this right after IncrementCard, so CardNumber belongs to the
            ' card now in UpCard1. Only the one matching picture is hidden per call, so the
            ' pictures disappear one by one only as long as CardNumber moves by one between calls.
            Select Case 52 - GameDeck.CurrentCard.CardNumber
                ' With none remaining nothing is hidden. Instead Deck28 takes the image of
                ' GameDeck's first card, GameDeck(0).
                Case 0
                    Deck28.Image = GameDeck(0).CardImage
                ' From here down, each count hides the picture numbered one higher, from Deck52 at
                ' 51 to Deck2 at 1.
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
                ' The last case hides Deck2 when one card remains.
                Case 1
                    Deck2.Visible = False
            End Select
        Catch ex As Exception
            ' A failure here is only logged, so the deck picture may keep a card that was already
            ' drawn.
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Column 2's deal handler, run by cmdHit2 or any of its card pictures. It follows column 1's
    ''' steps with its own total, ace count, populated flag and score timer.
    ''' </summary>
    Private Sub cmdHit2_Click(sender As Object, e As EventArgs) Handles cmdHit2.Click, Stack2a.Click, Stack2b.Click, Stack2c.Click, Stack2d.Click, Stack2e.Click
        Try
            If bGamePaused = True Or Not cmdHit2.Enabled Then Exit Sub
            FlipACard(Deck0, Deck1, GameDeck, True)
            ' bPopulated2 marks Stack2a as filled, because that picture's visibility is never
            ' changed here.
            If bPopulated2 = False Then
                Stack2a.Image = UpCard1.Image
                Stack2a.Tag = UpCard1.Tag
                Stack2a.Refresh()
                bPopulated2 = True
            ElseIf Stack2b.Visible = False Then
                Stack2b.Image = UpCard1.Image
                Stack2b.Tag = UpCard1.Tag
                Stack2b.BringToFront()
                Stack2b.Visible = True
                Stack2b.Refresh()
            ElseIf Stack2c.Visible = False Then
                Stack2c.Image = UpCard1.Image
                Stack2c.Tag = UpCard1.Tag
                Stack2c.BringToFront()
                Stack2c.Visible = True
                Stack2c.Refresh()
            ElseIf Stack2d.Visible = False Then
                Stack2d.Image = UpCard1.Image
                Stack2d.Tag = UpCard1.Tag
                Stack2d.BringToFront()
                Stack2d.Visible = True
                Stack2d.Refresh()
            ElseIf Stack2e.Visible = False Then
                Stack2e.Image = UpCard1.Image
                Stack2e.Tag = UpCard1.Tag
                Stack2e.BringToFront()
                Stack2e.Visible = True
                Stack2e.Refresh()
                ' The fifth card locks cmdHit2 in the same way as column 1.
                cmdHit2.BackColor = Color.Red
                cmdHit2.Enabled = False
                cmdHit2.Text = My.Resources.strLocked
            End If
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber)
            ' The deal sound plays here for every card before scoring, and the branch below can
            ' play a second sound afterwards.
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' Example: a CardValue of 12 reads as 12 and is clamped to 10.
            intCurrentCardValue = CInt(Val(GameDeck.CurrentCard.CardValue))
            If intCurrentCardValue > 10 Then
                intCurrentCardValue = 10
            End If
            'Changed for House Rules 2
            ' Ace counts as 1 or 11
            If intCurrentCardValue = 1 Then
                ' Example: a total of 7 plus an ace as 11 gives 18 and raises intAceCount2 to 1,
                ' while a total of 14 takes the ace as 1 and reaches 15.
                If intTotalColumn2 + 11 < 22 Then
                    intCurrentCardValue = 11
                    intAceCount2 += 1
                End If
            End If
            'If player over 21 count an Ace as 1
            If (intTotalColumn2 + intCurrentCardValue > 21) And (intAceCount2 > 0) Then
                ' Example: a soft 18 (ace plus 7) drawing 6 would reach 24, so the ace drops to 1
                ' for 8 and the 6 brings it to 14.
                intAceCount2 -= 1
                intTotalColumn2 -= 10
            End If
            intTotalColumn2 += intCurrentCardValue
            lblTotal2.Text = intTotalColumn2.ToString
            'Check for Player Bust and game over
            If intTotalColumn2 > 21 Then
                ' A bust in column 2 uses column 1's display without hiding Deck0. It also
                ' replaces the shared picDecorative1 image and stops the shared start-blink timer.
                Cursor = Cursors.Default
                cmdHit2.BackColor = Color.Red
                cmdHit2.Text = My.Resources.strBusted
                cmdHit2.Refresh()
                lblTotal2.ForeColor = Color.Red
                lblTotal2.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                ' bBusted is shared by all columns, so a bust in any one column sets it.
                bBusted = True
                MyAPI.Sleep(500)
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn2 = 21 Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrEndBlinkTimer.Interval = 500
                tmrEndBlinkTimer.Enabled = True
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            tmrMoveScore2.Enabled = True
            'Increment and flip next card
            GameDeck.IncrementCard()
            ' The next card previewed here is placed by whichever column is clicked next.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            'Update the number of cards left in the deck
            UpdateDeckCards()
            Exit Sub
        Catch ex As Exception
            ' The logged message names this handler, so failures can be traced to column 2.
            oLogWriter.WriteLine("Error in cmdHit2_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Column 3's deal handler, run by cmdHit3 or its card pictures, keeping intTotalColumn3 and
    ''' intAceCount3.
    ''' </summary>
    Private Sub cmdHit3_Click(sender As Object, e As EventArgs) Handles cmdHit3.Click, Stack3a.Click, Stack3b.Click, Stack3c.Click, Stack3d.Click, Stack3e.Click
        Try
            If bGamePaused = True Or Not cmdHit3.Enabled Then Exit Sub
            FlipACard(Deck0, Deck1, GameDeck, True)
            ' Stack3a's filled state comes from bPopulated3, and later slots are taken in order as
            ' the first hidden picture.
            If bPopulated3 = False Then
                Stack3a.Image = UpCard1.Image
                Stack3a.Tag = UpCard1.Tag
                Stack3a.Refresh()
                bPopulated3 = True
            ElseIf Stack3b.Visible = False Then
                Stack3b.Image = UpCard1.Image
                Stack3b.Tag = UpCard1.Tag
                Stack3b.BringToFront()
                Stack3b.Visible = True
                Stack3b.Refresh()
            ElseIf Stack3c.Visible = False Then
                Stack3c.Image = UpCard1.Image
                Stack3c.Tag = UpCard1.Tag
                Stack3c.BringToFront()
                Stack3c.Visible = True
                Stack3c.Refresh()
            ElseIf Stack3d.Visible = False Then
                Stack3d.Image = UpCard1.Image
                Stack3d.Tag = UpCard1.Tag
                Stack3d.BringToFront()
                Stack3d.Visible = True
                Stack3d.Refresh()
            ElseIf Stack3e.Visible = False Then
                Stack3e.Image = UpCard1.Image
                Stack3e.Tag = UpCard1.Tag
                Stack3e.BringToFront()
                Stack3e.Visible = True
                Stack3e.Refresh()
                ' The fifth card disables cmdHit3 and shows the locked text.
                cmdHit3.Enabled = False
                cmdHit3.BackColor = Color.Red
                cmdHit3.Text = My.Resources.strLocked
            End If
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber)
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' Example: a total of 20 drawing a king reads 13, scores 10 and reaches 30. With no
            ' soft ace counted, the column busts.
            intCurrentCardValue = CInt(Val(GameDeck.CurrentCard.CardValue))
            If intCurrentCardValue > 10 Then
                intCurrentCardValue = 10
            End If
            'Changed for House Rules 2
            ' Ace counts as 1 or 11
            If intCurrentCardValue = 1 Then
                ' An ace becomes 11 only when intTotalColumn3 is 10 or less.
                If intTotalColumn3 + 11 < 22 Then
                    intCurrentCardValue = 11
                    intAceCount3 += 1
                End If
            End If
            'If player over 21 count an Ace as 1
            If (intTotalColumn3 + intCurrentCardValue > 21) And (intAceCount3 > 0) Then
                ' Only one soft ace converts per card, taking 10 off before the new value is
                ' added.
                intAceCount3 -= 1
                intTotalColumn3 -= 10
            End If
            intTotalColumn3 += intCurrentCardValue
            lblTotal3.Text = intTotalColumn3.ToString
            'Check for Player Bust and game over
            If intTotalColumn3 > 21 Then
                ' The bust display and TakeScore call match column 2's path.
                Cursor = Cursors.Default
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
                MyAPI.Sleep(500)
                ' TakeScore runs before the deck is advanced, so GameDeck.CurrentCard is still the
                ' card that busted the column.
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn3 = 21 Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrEndBlinkTimer.Interval = 500
                tmrEndBlinkTimer.Enabled = True
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            ' Column 3's score timer starts after every deal.
            tmrMoveScore3.Enabled = True
            'Increment and flip next card
            GameDeck.IncrementCard()
            ' UpCard1 now shows the card that the next deal in any column will place.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            'Update the number of cards left in the deck
            UpdateDeckCards()
            Exit Sub
        Catch ex As Exception
            ' Errors are logged under this handler's name only.
            oLogWriter.WriteLine("Error in cmdHit3_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Column 4's deal handler, run by cmdHit4 or its card pictures, keeping intTotalColumn4 and
    ''' intAceCount4.
    ''' </summary>
    Private Sub cmdHit4_Click(sender As Object, e As EventArgs) Handles cmdHit4.Click, Stack4a.Click, Stack4b.Click, Stack4c.Click, Stack4d.Click, Stack4e.Click
        Try
            If bGamePaused = True Or Not cmdHit4.Enabled Then Exit Sub
            FlipACard(Deck0, Deck1, GameDeck, True)
            ' bPopulated4 tracks Stack4a because that slot is never made visible here.
            If bPopulated4 = False Then
                Stack4a.Image = UpCard1.Image
                Stack4a.Tag = UpCard1.Tag
                Stack4a.Refresh()
                bPopulated4 = True
            ElseIf Stack4b.Visible = False Then
                Stack4b.Image = UpCard1.Image
                Stack4b.Tag = UpCard1.Tag
                Stack4b.BringToFront()
                Stack4b.Visible = True
                Stack4b.Refresh()
            ElseIf Stack4c.Visible = False Then
                Stack4c.Image = UpCard1.Image
                Stack4c.Tag = UpCard1.Tag
                Stack4c.BringToFront()
                Stack4c.Visible = True
                Stack4c.Refresh()
            ElseIf Stack4d.Visible = False Then
                Stack4d.Image = UpCard1.Image
                Stack4d.Tag = UpCard1.Tag
                Stack4d.BringToFront()
                Stack4d.Visible = True
                Stack4d.Refresh()
            ElseIf Stack4e.Visible = False Then
                Stack4e.Image = UpCard1.Image
                Stack4e.Tag = UpCard1.Tag
                Stack4e.BringToFront()
                Stack4e.Visible = True
                Stack4e.Refresh()
                ' The fifth card locks cmdHit4 and turns it red.
                cmdHit4.Enabled = False
                cmdHit4.BackColor = Color.Red
                cmdHit4.Text = My.Resources.strLocked
            End If
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber)
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' The value is read before IncrementCard, so it belongs to the card just placed in
            ' this column.
            intCurrentCardValue = CInt(Val(GameDeck.CurrentCard.CardValue))
            If intCurrentCardValue > 10 Then
                intCurrentCardValue = 10
            End If
            'Changed for House Rules 2
            ' Ace counts as 1 or 11
            If intCurrentCardValue = 1 Then
                ' Example: a total of 9 plus an ace as 11 gives a soft 20.
                If intTotalColumn4 + 11 < 22 Then
                    intCurrentCardValue = 11
                    intAceCount4 += 1
                End If
            End If
            'If player over 21 count an Ace as 1
            If (intTotalColumn4 + intCurrentCardValue > 21) And (intAceCount4 > 0) Then
                ' Continuing the example: the soft 20 drawing 3 would reach 23, so the total drops
                ' to 10 and the 3 brings it to 13.
                intAceCount4 -= 1
                intTotalColumn4 -= 10
            End If
            intTotalColumn4 += intCurrentCardValue
            lblTotal4.Text = intTotalColumn4.ToString
            'Check for Player Bust and game over
            If intTotalColumn4 > 21 Then
                ' The busted state is painted before the pause and the TakeScore call.
                Cursor = Cursors.Default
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
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrEndBlinkTimer.Interval = 500
                tmrEndBlinkTimer.Enabled = True
            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            ' Column 4's score timer starts after every deal.
            tmrMoveScore4.Enabled = True
            'Increment and flip next card
            GameDeck.IncrementCard()
            ' Advancing the deck here keeps the next scored value in step with the image UpCard1
            ' now shows.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            'Update the number of cards left in the deck
            UpdateDeckCards()
            Exit Sub
        Catch ex As Exception
            ' Errors are logged and flushed, and the click ends without further changes.
            oLogWriter.WriteLine("Error in cmdHit4_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Column 5's deal handler, run by cmdHit5 or its card pictures, keeping intTotalColumn5 and
    ''' intAceCount5.
    ''' </summary>
    Private Sub cmdHit5_Click(sender As Object, e As EventArgs) Handles cmdHit5.Click, Stack5a.Click, Stack5b.Click, Stack5c.Click, Stack5d.Click, Stack5e.Click
        Try
            If bGamePaused = True Or Not cmdHit5.Enabled Then Exit Sub
            FlipACard(Deck0, Deck1, GameDeck, True)
            ' bPopulated5 tracks Stack5a, and slots b to e are filled as the first hidden one.
            If bPopulated5 = False Then
                Stack5a.Image = UpCard1.Image
                Stack5a.Tag = UpCard1.Tag
                Stack5a.Refresh()
                bPopulated5 = True
            ElseIf Stack5b.Visible = False Then
                Stack5b.Image = UpCard1.Image
                Stack5b.Tag = UpCard1.Tag
                Stack5b.BringToFront()
                Stack5b.Visible = True
                Stack5b.Refresh()
            ElseIf Stack5c.Visible = False Then
                Stack5c.Image = UpCard1.Image
                Stack5c.Tag = UpCard1.Tag
                Stack5c.BringToFront()
                Stack5c.Visible = True
                Stack5c.Refresh()
            ElseIf Stack5d.Visible = False Then
                Stack5d.Image = UpCard1.Image
                Stack5d.Tag = UpCard1.Tag
                Stack5d.BringToFront()
                Stack5d.Visible = True
                Stack5d.Refresh()
            ElseIf Stack5e.Visible = False Then
                Stack5e.Image = UpCard1.Image
                Stack5e.Tag = UpCard1.Tag
                Stack5e.BringToFront()
                Stack5e.Visible = True
                Stack5e.Refresh()
                ' The fifth card disables cmdHit5 and marks it locked.
                cmdHit5.Enabled = False
                cmdHit5.BackColor = Color.Red
                cmdHit5.Text = My.Resources.strLocked
            End If
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber)
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' Face values above 10 are clamped below, so the total grows by at most 11 per card.
            intCurrentCardValue = CInt(Val(GameDeck.CurrentCard.CardValue))
            If intCurrentCardValue > 10 Then
                intCurrentCardValue = 10
            End If
            'Changed for House Rules 2
            ' Ace counts as 1 or 11
            If intCurrentCardValue = 1 Then
                ' Example: a total of 10 plus an ace as 11 reaches exactly 21, which takes the
                ' chime branch.
                If intTotalColumn5 + 11 < 22 Then
                    intCurrentCardValue = 11
                    intAceCount5 += 1
                End If
            End If
            'If player over 21 count an Ace as 1
            If (intTotalColumn5 + intCurrentCardValue > 21) And (intAceCount5 > 0) Then
                ' A soft ace is converted only when this card would push the total past 21.
                intAceCount5 -= 1
                intTotalColumn5 -= 10
            End If
            intTotalColumn5 += intCurrentCardValue
            lblTotal5.Text = intTotalColumn5.ToString
            'Check for Player Bust and game over
            If intTotalColumn5 > 21 Then
                ' A column 5 bust ends the game through TakeScore after the display is refreshed.
                Cursor = Cursors.Default
                cmdHit5.BackColor = Color.Red
                cmdHit5.Text = My.Resources.strBusted
                cmdHit5.Refresh()
                lblTotal5.ForeColor = Color.Red
                lblTotal5.Refresh()
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Slidedown, 1)
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                bBusted = True
                MyAPI.Sleep(500)
                TakeScore()
                Exit Sub
            ElseIf intTotalColumn5 = 21 Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrEndBlinkTimer.Interval = 500
                tmrEndBlinkTimer.Enabled = True

            Else
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            ' Column 5's score timer starts, then the deck advances and UpCard1 previews the next
            ' card.
            tmrMoveScore5.Enabled = True
            GameDeck.IncrementCard()
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            'Update the number of cards left in the deck
            UpdateDeckCards()
            Exit Sub
        Catch ex As Exception
            ' Errors are logged and flushed, and any changes made before the failure remain.
            oLogWriter.WriteLine("Error in cmdHit5_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

#End Region

End Class
