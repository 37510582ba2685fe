Imports System.Media

Partial Public Class frmPokerScramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the deck by one and makes the newly dealt card the up card, so FieldCard_Click uses
    ''' it to refill the up card after placing it when the waiting pile is empty.
    ''' </summary>
    Private Sub DealADeckCard()
        Try
            ' FlipACard is called before IncrementCard, while CurrentCard is still the previously
            ' dealt card.
            FlipACard(Deck0, Deck1, GameDeck, True)
            GameDeck.IncrementCard()
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            ' The Tag carries the card value that FieldCard_Click copies onto the board and
            ' PopulateBoardArray stores in aPlayCard for scoring.
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            ' UpdateDeckCards reads the just-incremented CardNumber, so it must come after
            ' IncrementCard to hide the matching stacked deck picture.
            UpdateDeckCards()

            UpCard1.Visible = True
            ' The remaining count is 52 minus the number dealt; after the tenth card (CardNumber
            ' 10) the label reads 42.
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString()
            UpCard1.Refresh()
        Catch exc As Exception
            ' Errors are written to the log and swallowed, so the UI stays as far as it got and
            ' the caller carries on.
            oLogWriter.WriteLine("Error in DealADeckCard: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ' When someone clicks the board...
    Private Sub FieldCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FieldCard1.Click,
        FieldCard2.Click, FieldCard3.Click, FieldCard4.Click, FieldCard5.Click, FieldCard6.Click,
        FieldCard7.Click, FieldCard8.Click, FieldCard9.Click, FieldCard10.Click, FieldCard11.Click,
        FieldCard12.Click, FieldCard13.Click, FieldCard14.Click, FieldCard15.Click, FieldCard16.Click,
        FieldCard17.Click, FieldCard18.Click, FieldCard19.Click, FieldCard20.Click, FieldCard21.Click,
        FieldCard22.Click, FieldCard23.Click, FieldCard24.Click, FieldCard25.Click

        Try
            ' While paused, every board click is ignored before any counter or card changes.
            If bGamePaused Then Exit Sub
            ' If the deck is exhausted and no card is left to place, beep and exit...
            If intCurrentUpCardCount = 0 And GameDeck.CurrentCard.CardNumber = 52 And UpCard1.Tag = "" Then
                If g_bPlaySounds Then Beep()
                Exit Sub
            End If
            ' If they have already made too many overwrites, beep and exit...
            If intOverwrites = intAllowedOverwrites And sender.tag <> "" Then
                ' A non-empty Tag means the clicked slot already holds a card, so the click is an
                ' overwrite; once the count equals the allowance such clicks are refused, while
                ' clicks on empty slots still go through.
                Beep()
                Exit Sub
            End If

            ' And advance our counter by one...
            If sender.tag <> "" Then
                ' The counter rises before the placement below; with an allowance of 3, the third
                ' overwrite turns the label white and shows 0 remaining.
                intOverwrites += 1
                If intOverwrites = intAllowedOverwrites Then lblOverwrites.ForeColor = Color.White
                lblOverwrites.Text = My.Resources.strOverwritesRemaining & ": " & (intAllowedOverwrites - intOverwrites).ToString
            End If
            ' First, if there are any cards in the up card pile...
            If intCurrentUpCardCount > 0 Then
                ' sender is typed Object, so Image, Tag and Name are resolved late-bound on
                ' whichever field control was clicked.
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                sender.Image = UpCard1.Image
                sender.Tag = UpCard1.Tag

                ' Now shift all of the cards down in the array...
                intCurrentUpCardCount -= 1
                ' The waiting pile works as a stack: after the decrement, index
                ' intCurrentUpCardCount is the top entry, which becomes the new up card and is
                ' then cleared. With 3 waiting, the count drops to 2 and UpCardStack(2) moves into
                ' UpCard1.
                UpCard1.Image = UpCardStack(intCurrentUpCardCount).CardImage
                UpCard1.Tag = UpCardStack(intCurrentUpCardCount).CardValue
                UpCardStack(intCurrentUpCardCount).CardValue = ""
                UpCardStack(intCurrentUpCardCount).CardImage = Nothing
                ' UpdateUpcards must run after the decrement so the shown card backs match the new
                ' count.
                UpdateUpcards()

                ' Lastly, switch the cards in the field array...
                PopulateBoardArray(sender)
            Else
                ' If there are no more cards in the bottom pile...
                If GameDeck.CurrentCard.CardNumber = 52 Then
                    ' With no waiting cards and the deck exhausted, the last up card fills the
                    ' clicked slot and the up card then shows the empty image.
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                    sender.Image = UpCard1.Image
                    sender.Tag = UpCard1.Tag
                    PopulateBoardArray(sender)
                    UpCard1.Image = My.Resources.PhydeauxEmpty
                    UpCard1.Tag = ""
                Else
                    ' Lastly, there are cards in the deck remaining to be dealt...
                    ' First lets check to make sure they havent reached the end of the deck...
                    If GameDeck.CurrentCard.CardNumber = 52 Then
                        If g_bPlaySounds Then Beep()
                        Exit Sub
                    Else
                        If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                        ' Placement and PopulateBoardArray come before DealADeckCard, because
                        ' dealing replaces UpCard1's Image and Tag.
                        sender.Image = UpCard1.Image
                        sender.Tag = UpCard1.Tag

                        ' Lastly, switch the cards in the field array...
                        PopulateBoardArray(sender)
                        DealADeckCard()
                    End If
                End If
            End If

            ' Then, we will recalculate the score...
            intRoundScore = 0
            CheckCards(aPlayCard, False)

            ' Added for gradual clearing...
            SwitchArray(aPlayCard)
            ' SwitchArray transposes the 5x5 array, so this second CheckCards call, flagged True,
            ' sees the other set of five-card groups; the following SwitchArray restores aPlayCard
            ' for the next click, since two swaps cancel out.
            CheckCards(aPlayCard, True)
            SwitchArray(aPlayCard)

            ' Lastly, then we will check their win, if all the columns are perfect, then we will assume they win...
            If CompletedField() And intOverwrites = intAllowedOverwrites Then
                ' Refresh paints the last placed card before the half-second Sleep blocks the UI
                ' thread; this handler ends the round on its own only when the field is complete
                ' and every overwrite has been used.
                sender.Refresh()
                MyAPI.Sleep(500)
                TakeScore()
            End If

        Catch exc As Exception
            ' Logged and swallowed like the other handlers, so a failed click leaves whatever
            ' state was already changed.
            oLogWriter.WriteLine("Error in CardClick: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Switches array
    ''' </summary>
    Public Sub SwitchArray(ByVal Cards() As String)
        ' Swaps Cards(5*r + c) with Cards(5*c + r) for every pair with c greater than r, a
        ' transpose of a row-major 5x5 grid; the diagonal 0, 6, 12, 18, 24 stays put. For example
        ' index 7 (r 1, c 2) trades with 11 (r 2, c 1). Cards needs indices up to 23.
        Try
            Dim strTemp As String

            strTemp = Cards(1)
            Cards(1) = Cards(5)
            Cards(5) = strTemp

            strTemp = Cards(2)
            Cards(2) = Cards(10)
            Cards(10) = strTemp

            strTemp = Cards(3)
            Cards(3) = Cards(15)
            Cards(15) = strTemp

            strTemp = Cards(4)
            Cards(4) = Cards(20)
            Cards(20) = strTemp

            strTemp = Cards(7)
            Cards(7) = Cards(11)
            Cards(11) = strTemp

            strTemp = Cards(8)
            Cards(8) = Cards(16)
            Cards(16) = strTemp

            strTemp = Cards(9)
            Cards(9) = Cards(21)
            Cards(21) = strTemp

            strTemp = Cards(13)
            Cards(13) = Cards(17)
            Cards(17) = strTemp

            strTemp = Cards(14)
            Cards(14) = Cards(22)
            Cards(22) = strTemp

            strTemp = Cards(19)
            Cards(19) = Cards(23)
            Cards(23) = strTemp
        Catch exc As Exception
            oLogWriter.WriteLine("Error in SwitchArray: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ' Fills our array with the location and the value...
    Private Sub PopulateBoardArray(ByVal sender As Object)
        ' Maps the clicked control's Name to a slot: FieldCardN goes to index 5*((N-1) Mod 5) +
        ' (N-1)\5, so each run of five indices holds controls whose numbers step by five, e.g.
        ' FieldCard2, 7, 12, 17, 22 fill indices 5 to 9. Names not listed leave aPlayCard
        ' unchanged.
        Try
            Select Case sender.name
                Case "FieldCard1"
                    aPlayCard(0) = sender.Tag
                Case "FieldCard6"
                    aPlayCard(1) = sender.Tag
                Case "FieldCard11"
                    aPlayCard(2) = sender.Tag
                Case "FieldCard16"
                    aPlayCard(3) = sender.Tag
                Case "FieldCard21"
                    aPlayCard(4) = sender.Tag

                Case "FieldCard2"
                    aPlayCard(5) = sender.Tag
                Case "FieldCard7"
                    aPlayCard(6) = sender.Tag
                Case "FieldCard12"
                    aPlayCard(7) = sender.Tag
                Case "FieldCard17"
                    aPlayCard(8) = sender.Tag
                Case "FieldCard22"
                    aPlayCard(9) = sender.Tag

                Case "FieldCard3"
                    aPlayCard(10) = sender.Tag
                Case "FieldCard8"
                    aPlayCard(11) = sender.Tag
                Case "FieldCard13"
                    aPlayCard(12) = sender.Tag
                Case "FieldCard18"
                    aPlayCard(13) = sender.Tag
                Case "FieldCard23"
                    aPlayCard(14) = sender.Tag

                Case "FieldCard4"
                    aPlayCard(15) = sender.Tag
                Case "FieldCard9"
                    aPlayCard(16) = sender.Tag
                Case "FieldCard14"
                    aPlayCard(17) = sender.Tag
                Case "FieldCard19"
                    aPlayCard(18) = sender.Tag
                Case "FieldCard24"
                    aPlayCard(19) = sender.Tag

                Case "FieldCard5"
                    aPlayCard(20) = sender.Tag
                Case "FieldCard10"
                    aPlayCard(21) = sender.Tag
                Case "FieldCard15"
                    aPlayCard(22) = sender.Tag
                Case "FieldCard20"
                    aPlayCard(23) = sender.Tag
                Case "FieldCard25"
                    aPlayCard(24) = sender.Tag
            End Select
        Catch exc As Exception
            oLogWriter.WriteLine("Error in PopulateBoardArray: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' updates deck image
    ''' </summary>
    Public Sub UpdateDeckCards()
        ' Keeps one stacked back image per undealt card: with r cards left it hides the picture
        ' numbered r+1, so CardNumber 1 leaves 51 and hides Deck52. At 0 left, Deck1 switches to
        ' the empty image instead of hiding, and counts with no Case, such as 52 left, change
        ' nothing.
        Try
            Select Case 52 - GameDeck.CurrentCard.CardNumber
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
        Catch exc As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' An empty Tag is what FieldCard_Click reads as an empty slot, so after this no click counts
    ''' as an overwrite until cards are placed again; images and aPlayCard are not touched here.
    ''' </summary>
    Private Sub ClearTags()
        FieldCard1.Tag = ""
        FieldCard2.Tag = ""
        FieldCard3.Tag = ""
        FieldCard4.Tag = ""
        FieldCard5.Tag = ""

        FieldCard6.Tag = ""
        FieldCard7.Tag = ""
        FieldCard8.Tag = ""
        FieldCard9.Tag = ""
        FieldCard10.Tag = ""

        FieldCard11.Tag = ""
        FieldCard12.Tag = ""
        FieldCard13.Tag = ""
        FieldCard14.Tag = ""
        FieldCard15.Tag = ""

        FieldCard16.Tag = ""
        FieldCard17.Tag = ""
        FieldCard18.Tag = ""
        FieldCard19.Tag = ""
        FieldCard20.Tag = ""

        FieldCard21.Tag = ""
        FieldCard22.Tag = ""
        FieldCard23.Tag = ""
        FieldCard24.Tag = ""
        FieldCard25.Tag = ""
    End Sub

    Private Sub tmrSmileyTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSmileyTimer.Tick
        ' One-shot: the timer disables itself after restoring the decorative image.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False
    End Sub

    Private Sub cmdTakeScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTakeScore.Click
        ' Ends the round on demand, the same call FieldCard_Click makes when the field completes
        ' with all overwrites used.
        TakeScore()
    End Sub
    Private Sub frmPokerScramble_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' If a game is in process...
        If WindowState = FormWindowState.Minimized And g_bPlayingAGame And Not bGamePaused Then
            ' Minimizing an unpaused game goes through the Pause button's handler; restoring the
            ' window does not resume it here.
            cmdPause_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Loads upcards
    ''' </summary>
    Private Sub LoadUpCards()
        Try

            ' Only Upcard2 to Upcard11 get the card-back image; UpCard1 holds the face-up card and
            ' is set when cards are dealt or taken from the pile.
            Upcard2.Image = GameDeck.BlackCardImage
            Upcard3.Image = GameDeck.BlackCardImage
            Upcard4.Image = GameDeck.BlackCardImage
            Upcard5.Image = GameDeck.BlackCardImage
            Upcard6.Image = GameDeck.BlackCardImage
            Upcard7.Image = GameDeck.BlackCardImage
            Upcard8.Image = GameDeck.BlackCardImage
            Upcard9.Image = GameDeck.BlackCardImage
            Upcard10.Image = GameDeck.BlackCardImage
            Upcard11.Image = GameDeck.BlackCardImage

        Catch exc As Exception
            oLogWriter.WriteLine("Error in LoadUpCards: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' updates upcards
    ''' </summary>
    Private Sub UpdateUpcards()
        Try
            ' With n cards waiting, Upcard(n+1) is shown and Upcard(n+2) hidden, which keeps the
            ' visible backs in step when the count changes by one; dropping from 3 to 2 shows
            ' Upcard3 and hides Upcard4. Counts outside 0 to 10 match no Case and change nothing.
            Select Case intCurrentUpCardCount
                Case 0
                    UpCard1.Visible = True
                    Upcard2.Visible = False
                Case 1
                    Upcard2.Visible = True
                    Upcard3.Visible = False
                Case 2
                    Upcard3.Visible = True
                    Upcard4.Visible = False
                Case 3
                    Upcard4.Visible = True
                    Upcard5.Visible = False
                Case 4
                    Upcard5.Visible = True
                    Upcard6.Visible = False
                Case 5
                    Upcard6.Visible = True
                    Upcard7.Visible = False
                Case 6
                    Upcard7.Visible = True
                    Upcard8.Visible = False
                Case 7
                    Upcard8.Visible = True
                    Upcard9.Visible = False
                Case 8
                    Upcard9.Visible = True
                    Upcard10.Visible = False
                Case 9
                    Upcard10.Visible = True
                    Upcard11.Visible = False
                Case 10
                    Upcard11.Visible = True
            End Select
        Catch exc As Exception
            oLogWriter.WriteLine("Error in UpdateUpCards: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Blinks every interval
    ''' </summary>
    Private Sub tmrBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartBlinkTimer.Tick
        ' Change the time of the blink...
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        ' The end timer shows the blink image briefly, then restores the normal one and stops
        ' itself.
        tmrEndBlinkTimer.Enabled = True
        ' Each blink reschedules the next for a random 2 to 10 seconds later, so blinks come at
        ' irregular times.
        tmrStartBlinkTimer.Interval = GetRandomNumber(2000, 10000, 0)
    End Sub
    ''' <summary>
    ''' End of blink
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        ' Setting the interval to 100 ms after the first run fixes the length of every later
        ' blink.
        tmrEndBlinkTimer.Interval = 100
    End Sub
    ''' <summary>
    ''' Moves the splash screen to the next location...
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogoTimer.Tick
        Try

            ' All five splash pictures move on every tick, each passed with its position number 1
            ' to 5.
            MoveSplashScreenObject(Me.picSplashScreen1, 1)
            MoveSplashScreenObject(Me.picSplashScreen2, 2)
            MoveSplashScreenObject(Me.picSplashScreen3, 3)
            MoveSplashScreenObject(Me.picSplashScreen4, 4)
            MoveSplashScreenObject(Me.picSplashScreen5, 5)
        Catch exc As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub mnuClearHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearHighScores.Click
        ' Captured before any pausing so the handler can tell afterwards whether it was the one
        ' that paused the game.
        Dim bStartPaused As Boolean = bGamePaused
        Try
            If g_bPlayingAGame And Not bGamePaused Then cmdPause_Click(sender, e)
            ClearHighScores("Poker Scramble", "ZalbeVan, 4/3/2016, 100")
            ' Shows the new top entry, HighScores.Score(0), with thousands separators, so 1234567
            ' appears as 1,234,567.
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            lblHighScore.Refresh()
            ' Calls the pause handler again only if a game was playing and unpaused on entry; a
            ' game the player had already paused is not touched.
            If g_bPlayingAGame And Not bStartPaused Then cmdPause_Click(sender, e)
        Catch exc As Exception
            oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & exc.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
