Partial Public Class frmTriplePeaks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the face-down deck pictures that fit the current deck position. DeckN is made visible
    ''' when CardNumber is below 53 - N, so a higher card number leaves fewer pictures. For example,
    ''' at CardNumber 50 the tests for Deck1 (50 &lt; 52) and Deck2 (50 &lt; 51) pass, and the test
    ''' for Deck3 (50 &lt; 50) fails. The method only sets Visible to True and never hides a
    ''' picture.
    ''' </summary>
    Private Sub ShowPartialDeckCards()
        Try

            ' At card 52 the deck is used up, so Deck1 gets the empty-deck image instead of a card
            ' back. There is no early exit here, but every threshold test below also fails at 52.
            If (GameDeck.CurrentCard.CardNumber = 52) Then
                'last card
                Deck1.Image = My.Resources.PhydeauxEmpty
            End If
            If GameDeck.CurrentCard.CardNumber < 52 Then
                Deck1.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 51 Then
                Deck2.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 50 Then
                Deck3.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 49 Then
                Deck4.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 48 Then
                Deck5.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 47 Then
                Deck6.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 46 Then
                Deck7.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 45 Then
                Deck8.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 44 Then
                Deck9.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 43 Then
                Deck10.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 42 Then
                Deck11.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 41 Then
                Deck12.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 40 Then
                Deck13.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 39 Then
                Deck14.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 38 Then
                Deck15.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 37 Then
                Deck16.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 36 Then
                Deck17.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 35 Then
                Deck18.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 34 Then
                Deck19.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 33 Then
                Deck20.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 32 Then
                Deck21.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 31 Then
                Deck22.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 30 Then
                Deck23.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 29 Then
                Deck24.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 28 Then
                Deck25.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 27 Then
                Deck26.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 26 Then
                Deck27.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 25 Then
                Deck28.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 24 Then
                Deck29.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 23 Then
                Deck30.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 22 Then
                Deck31.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 21 Then
                Deck32.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 20 Then
                Deck33.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 19 Then
                Deck34.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 18 Then
                Deck35.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 17 Then
                Deck36.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 16 Then
                Deck37.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 15 Then
                Deck38.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 14 Then
                Deck39.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 13 Then
                Deck40.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 12 Then
                Deck41.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 11 Then
                Deck42.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 10 Then
                Deck43.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 9 Then
                Deck44.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 8 Then
                Deck45.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 7 Then
                Deck46.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 6 Then
                Deck47.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 5 Then
                Deck48.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 4 Then
                Deck49.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 3 Then
                Deck50.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 2 Then
                Deck51.Visible = True
            End If
            ' Deck52 is shown only when CardNumber is 0 or below, which is before any card has
            ' been drawn.
            If GameDeck.CurrentCard.CardNumber < 1 Then
                Deck52.Visible = True
            End If

        Catch ex As Exception
            ' The error is logged and flushed at once, and the exception is not rethrown. Deck
            ' pictures set before the failure stay as they are.
            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click, cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Play button also serves as End Game, and its caption decides which action runs.
    ''' TakeScore sets the caption back to the play text when a game finishes.
    ''' </summary>
    Private Sub cmdPlay_Click(sender As Object, e As EventArgs) Handles mnuPlay.Click, cmdPlay.Click
        Try
            If cmdPlay.Text = My.Resources.strPlayCMD Then
                ' Rnd with a negative argument reseeds Visual Basic's generator from that value.
                ' Reusing the stored dRnd1Seed for a replay or an opened saved game therefore
                ' reproduces the same shuffle. Otherwise a fresh negative seed is drawn and stored
                ' so the game can be replayed later.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(dRnd1Seed)
                Else
                    dRnd1Seed = -Rnd()
                    Rnd(dRnd1Seed)
                End If
                ' PlayGame repeats this seeding step itself. For a new game, the seed in effect
                ' when the deck is shuffled is the one PlayGame draws and stores in dRnd1Seed.
                Call PlayGame(sender, e)
            Else
                'clicked on End Game CMD.
                Call EndGame(sender, e)
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts a game at round 1. It hides the splash, seeds the generator, resets score and round,
    ''' builds and shuffles the deck, prepares the round and deals. The seed is set before
    ''' ShuffleDeck so that round 1 can be replayed from dRnd1Seed.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Game options stay locked while a game runs. TakeScore enables them again only in its
            ' game-over branch.
            mnuGameOptions.Enabled = False

            Call ShowSplashScreen(False)
            ' Refresh repaints the form now, so the splash is gone before the slow deal starts.
            Me.Refresh()
            If bReplay = True Or bOpenedSavedGame = True Then
                Rnd(dRnd1Seed)
            Else
                dRnd1Seed = -Rnd()
                Rnd(dRnd1Seed)
            End If
            g_bPlayingAGame = True
            lblScore.Text = My.Resources.strScore & ": 0"
            intRound = 1
            Me.Refresh()

            ' The deck is created only here at game start. The later rounds in TakeScore only call
            ' ShuffleDeck on the same deck.
            Call GameDeck.CreateDeck(False)
            Call GameDeck.ShuffleDeck(0)

            dScore = 0

            Call InitializeRound()
            ' The bonus target is shown once per game. TakeScore compares dScore with the same
            ' dScoreforBonus after round 2 to decide whether a bonus round follows.
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2

            Call Deal()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Lays out one round. Each of the 52 deck pictures goes through DealACard, the top card is
    ''' flipped onto UpCard1, then 28 field cards are drawn from the deck, and the game timer starts
    ''' last. The wait cursor covers the whole deal because each field card pauses 75 ms on the UI
    ''' thread.
    ''' </summary>
    Private Sub Deal()
        Try

            Me.Cursor = Cursors.WaitCursor
            If g_bPlaySounds = True Then
                ' Flag 1 makes sndPlaySound return at once (asynchronous), so the sound plays
                ' while dealing goes on.
                MyAPI.sndPlaySound(Aud_Deal, 1)
            End If

            DealACard(Deck1)
            DealACard(Deck2)
            DealACard(Deck3)
            DealACard(Deck4)
            DealACard(Deck5)
            DealACard(Deck6)
            DealACard(Deck7)
            DealACard(Deck8)
            DealACard(Deck9)
            DealACard(Deck10)
            DealACard(Deck11)
            DealACard(Deck12)
            DealACard(Deck13)
            DealACard(Deck14)
            DealACard(Deck15)
            DealACard(Deck16)
            DealACard(Deck17)
            DealACard(Deck18)
            DealACard(Deck19)
            DealACard(Deck20)
            DealACard(Deck21)
            DealACard(Deck22)
            DealACard(Deck23)
            DealACard(Deck24)
            DealACard(Deck25)
            DealACard(Deck26)
            DealACard(Deck27)
            DealACard(Deck28)
            DealACard(Deck29)
            DealACard(Deck30)
            DealACard(Deck31)
            DealACard(Deck32)
            DealACard(Deck33)
            DealACard(Deck34)
            DealACard(Deck35)
            DealACard(Deck36)
            DealACard(Deck37)
            DealACard(Deck38)
            DealACard(Deck39)
            DealACard(Deck40)
            DealACard(Deck41)
            DealACard(Deck42)
            DealACard(Deck43)
            DealACard(Deck44)
            DealACard(Deck45)
            DealACard(Deck46)
            DealACard(Deck47)
            DealACard(Deck48)
            DealACard(Deck49)
            DealACard(Deck50)
            DealACard(Deck51)
            DealACard(Deck52)

            If g_bPlaySounds = True Then
                MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
            ' FlipACard moves the top deck card to the up pile. Its image and value are copied
            ' into UpCard1, with the value kept in Tag.
            FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            ' One card has left the pile, so the last deck picture is hidden to match.
            Deck52.Visible = False
            UpCard1.Visible = True
            Me.Refresh()


            'deal out Field Cards
            DealFieldCard(FieldCard28)
            ' Together with FieldCard28 above, the field is dealt from 28 down to 1. Each card is
            ' brought to the front when dealt, so lower-numbered cards are drawn over higher ones
            ' where they overlap. Each call draws the next deck card, so the field uses 28 cards
            ' of the deck.
            DealFieldCard(FieldCard27)
            DealFieldCard(FieldCard26)
            DealFieldCard(FieldCard25)
            DealFieldCard(FieldCard24)
            DealFieldCard(FieldCard23)
            DealFieldCard(FieldCard22)
            DealFieldCard(FieldCard21)
            DealFieldCard(FieldCard20)
            DealFieldCard(FieldCard19)
            DealFieldCard(FieldCard18)
            DealFieldCard(FieldCard17)
            DealFieldCard(FieldCard16)
            DealFieldCard(FieldCard15)
            DealFieldCard(FieldCard14)
            DealFieldCard(FieldCard13)
            DealFieldCard(FieldCard12)
            DealFieldCard(FieldCard11)
            DealFieldCard(FieldCard10)
            DealFieldCard(FieldCard9)
            DealFieldCard(FieldCard8)
            DealFieldCard(FieldCard7)
            DealFieldCard(FieldCard6)
            DealFieldCard(FieldCard5)
            DealFieldCard(FieldCard4)
            DealFieldCard(FieldCard3)
            DealFieldCard(FieldCard2)
            DealFieldCard(FieldCard1)

            ' These status labels appear only after dealing, and TakeScore hides them again at
            ' game end.
            lblNextCardValue.Visible = True
            lblCurrentRun.Visible = True
            lblRemaining.Visible = True
            lblRound.Visible = True

            ' Enabling the timer after the deal keeps the deal's pauses out of the timed part of
            ' the round.
            tmrGameTimer.Enabled = True


            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is reset in the catch too, so a failed deal does not leave the wait
            ' cursor showing.
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Draws the next deck card into a field picture. The image and value go onto the PictureBox,
    ''' then the deck pictures and the remaining count are updated, and a 75 ms pause paces the
    ''' animation. Each control is refreshed by hand because Sleep blocks the message loop, and
    ''' nothing would repaint until the deal finished.
    ''' </summary>
    Private Sub DealFieldCard(ByVal CardToDeal As PictureBox)

        ' Static keeps this counter across calls and across rounds. It starts at 1 and is
        ' incremented before use, so in the first deal the sound plays on values 3, 6, 9 and so
        ' on, which are the 2nd, 5th and 8th field cards. After 28 cards the value is 29, so the
        ' next deal starts at 30 and plays on its first card.
        Static intFieldCard As Integer = 1

        Try
            intFieldCard = intFieldCard + 1
            GameDeck.IncrementCard()
            CardToDeal.Image = GameDeck.CurrentCard.CardImage
            CardToDeal.Tag = GameDeck.CurrentCard.CardValue
            CardToDeal.BringToFront()
            CardToDeal.Visible = True
            CardToDeal.Refresh()
            UpdateDeckCards()
            ' The remaining count is 52 minus the current card's number. For example, CardNumber
            ' 30 shows 22.
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString
            lblRemaining.Refresh()
            If g_bPlaySounds = True Then
                If (intFieldCard Mod 3) = 0 Then
                    MyAPI.sndPlaySound(Aud_DealOne, 1)
                End If
            End If
            MyAPI.Sleep(75)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealFieldCard: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Every card-back handler follows the same steps: clear the menu checks, set the deck type
    ''' code, redraw the backs, save the code, then check its own item.
    ''' </summary>
    Private Sub mnuClouds_Click(sender As Object, e As EventArgs) Handles mnuClouds.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 1 'clouds
        Call UpdateDeckCardImage()
        ' SaveSetting stores the code as text under section General and key Deck Style in the
        ' per-user Visual Basic settings store, so the choice outlasts the session.
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(1))
        mnuClouds.Checked = True
    End Sub

    Private Sub mnuFish_Click(sender As Object, e As EventArgs) Handles mnuFish.Click

        Call ClearDeckMenuChecks()
        ' The codes run from 1 to 12 across these handlers. Turquoise uses 2 and is handled last,
        ' in the handler with the differently styled name.
        g_intDeckType = 3 'Fish
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(3))
        mnuFish.Checked = True
    End Sub

    Private Sub mnuFrog_Click(sender As Object, e As EventArgs) Handles mnuFrog.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 4 'Frog
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(4))
        mnuFrog.Checked = True
    End Sub

    Private Sub mnuRose_Click(sender As Object, e As EventArgs) Handles mnuRose.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 5 'Rose
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(5))
        mnuRose.Checked = True
    End Sub

    Private Sub mnuIsland_Click(sender As Object, e As EventArgs) Handles mnuIsland.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 6 'Island Chief
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(6))
        mnuIsland.Checked = True
    End Sub

    Private Sub mnuBlueCheckers_Click(sender As Object, e As EventArgs) Handles mnuBlueCheckers.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 7 'Blue Checkers
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(7))
        mnuBlueCheckers.Checked = True
    End Sub

    Private Sub mnuMagenta_Click(sender As Object, e As EventArgs) Handles mnuMagenta.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 8 'Magenta
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(8))
        mnuMagenta.Checked = True
    End Sub

    Private Sub mnuSandDune_Click(sender As Object, e As EventArgs) Handles mnuSandDune.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 9 'Sand Dune
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(9))
        mnuSandDune.Checked = True
    End Sub

    Private Sub mnuAstronaut_Click(sender As Object, e As EventArgs) Handles mnuAstronaut.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 10 'Astronaut
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(10))
        mnuAstronaut.Checked = True
    End Sub

    Private Sub mnuGoldenRod_Click(sender As Object, e As EventArgs) Handles mnuGoldenRod.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 11 'goldenrod
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11))
        mnuGoldenRod.Checked = True
    End Sub

    Private Sub mnuCar_Click(sender As Object, e As EventArgs) Handles mnuCar.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 12 'car
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(12))
        mnuCar.Checked = True
    End Sub

    ''' <summary>
    ''' The name differs from the other handlers, but the steps are the same, using code 2 and
    ''' mnuTurquoise.
    ''' </summary>
    Private Sub TurquoisePatternToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuTurquoise.Click

        Call ClearDeckMenuChecks()
        g_intDeckType = 2 'Turquoise
        Call UpdateDeckCardImage()
        Call SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(2))
        mnuTurquoise.Checked = True
    End Sub

    ''' <summary>
    ''' Ends the current round. It adds a time bonus and a peak bonus to dScore, then deals round 2,
    ''' deals the bonus round, or ends the game and offers the high-score list. Each bonus step
    ''' pauses 2 seconds on the UI thread so its message can be read.
    ''' </summary>
    Private Sub TakeScore()
        Try
            ' The game timer is stopped first, so the TimerBar value used by both bonus steps does
            ' not move during scoring.
            tmrGameTimer.Enabled = False
            Cursor = Cursors.WaitCursor

            tmrStartBlinkTimer.Enabled = False
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxEyesRight
            picDecorative1.Refresh()

            Call ShowDeckCards(False)
            Call ShowUpCards(False)
            Refresh()

            'allot for time left
            If TimerBar.Value = intTimeLimit Then
                'time's up
                tmrStartBlinkTimer.Enabled = False
                ' A TimerBar value equal to intTimeLimit means the whole time was used. The
                ' time's-up face, message and sound come before any bonus.
                picDecorative1.Image = My.Resources.PhydeauxFrown
                picDecorative1.Refresh()
                lblMessage.Text = My.Resources.strTimesUp
                lblMessage.ForeColor = Color.DarkOrange
                lblMessage.Visible = True
                lblMessage.Refresh()
                statusTimerInfo.Text = My.Resources.strTimeHasExpired
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_RoundOver, 1)
                End If
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
                tmrStartBlinkTimer.Enabled = True
                MyAPI.Sleep(2000)
            End If
            If TimerBar.Value <> TimerBar.Maximum Then
                'award time bonus
                lblTimeRemaining.ForeColor = Color.White
                lblTimeRemaining.Refresh()
                ' The time bonus is the unused ticks times intTimeRemainingPoints. For example,
                ' with intTimeLimit 120, TimerBar.Value 90 and 10 points per tick, the round gains
                ' 300. This block runs whenever the bar is not at its Maximum.
                dScore = dScore + ((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints)
                lblMessage.Text = My.Resources.strTimeBonus & ": " & Format((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints, "#,###,###")
                lblMessage.ForeColor = Color.DarkOrange
                lblMessage.Visible = True
                lblMessage.Refresh()
                ' The ###,###,### format groups thousands, so 12345 is shown as 12,345.
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_Tone, 1)
                End If
                MyAPI.Sleep(2000)
                lblTimeRemaining.ForeColor = Color.Lime
                lblTimeRemaining.Refresh()
            End If

            'add points for cleared peaks
            If FieldCard26.Tag = "" Or FieldCard27.Tag = "" Or FieldCard28.Tag = "" Then
                ' intPeaksLeft ends up holding how many of the peak cards 26, 27 and 28 have an
                ' empty Tag. That number selects both the cleared-peaks message and the bonus.
                Dim intPeaksLeft As Integer = 0
                If FieldCard26.Tag = "" Then
                    intPeaksLeft = 1
                End If
                If FieldCard27.Tag = "" Then
                    intPeaksLeft = intPeaksLeft + 1
                End If
                If FieldCard28.Tag = "" Then
                    intPeaksLeft = intPeaksLeft + 1
                End If
                ' The bonus is intPeakPoints for each counted card, so two empty Tags add
                ' intPeakPoints * 2. The outer If ensures the count is at least 1, so there is no
                ' Case 0.
                Select Case intPeaksLeft
                    Case 1
                        dScore = dScore + intPeakPoints
                        lblMessage.Text = My.Resources.strOnePeakCleared & ": " & Format(intPeakPoints, "#,###,###")
                    Case 2
                        dScore = dScore + (intPeakPoints * 2)
                        lblMessage.Text = My.Resources.strTwoPeaksCleared & ": " & Format(intPeakPoints * 2, "#,###,###")
                    Case 3
                        dScore = dScore + (intPeakPoints * 3)
                        lblMessage.Text = My.Resources.strThreePeaksCleared & ": " & Format(intPeakPoints * 3, "#,###,###")
                End Select
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_Tone, 1)
                End If
                MyAPI.Sleep(2000)
            End If

            tmrStartBlinkTimer.Enabled = True
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Refresh()

            ' PlayGame sets intRound to 1, so the first call here makes it 2 and deals round 2.
            ' The second call makes it 3 and deals the bonus round only if dScore has reached
            ' dScoreforBonus. Any other value ends the game. For example, with a 25,000 target,
            ' 30,000 after round 2 earns the bonus round, and the next call reaches 4 and ends the
            ' game.
            intRound = intRound + 1
            If intRound = 2 Then
                'new round
                Dim NewRound As New frmNextRound()
                lblMessage.Text = My.Resources.strPrepareforRound2
                lblMessage.Refresh()
                NewRound.GameName = "Triple Peaks"
                NewRound.ButtonText = My.Resources.strLetsPlayCMD
                NewRound.Message = My.Resources.strPrepareforRound2
                ' ShowDialog blocks until the player closes the prompt, so the next round is not
                ' dealt before the player is ready.
                NewRound.ShowDialog()
                Me.Refresh()
                ' Round 2 has its own stored seed, dRnd2Seed, so a replay reproduces each round's
                ' shuffle separately. The same rule as in cmdPlay_Click applies.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(dRnd2Seed)
                Else
                    dRnd2Seed = -Rnd()
                    Rnd(dRnd2Seed)
                End If
                Call InitializeRound()
                GameDeck.ShuffleDeck(0)
                Call Deal()
            ElseIf dScore >= dScoreforBonus And intRound = 3 Then
                'new round
                Dim NewRound As New frmNextRound()
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()
                NewRound.GameName = "Triple Peaks"
                NewRound.ButtonText = My.Resources.strLetsPlayCMD
                NewRound.Message = My.Resources.strPrepareforBonusRound
                NewRound.ShowDialog()
                ' This is the same seeding rule as round 2, using dRnd3Seed for the bonus round.
                If bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(dRnd3Seed)
                Else
                    dRnd3Seed = -Rnd()
                    Rnd(dRnd3Seed)
                End If
                Call InitializeRound()
                GameDeck.ShuffleDeck(0)
                Call Deal()
            Else
                'all done
                g_bPlayingAGame = False
                ' Clearing the replay and saved-game flags means the next Play draws fresh seeds
                ' instead of reusing the stored ones.
                bOpenedSavedGame = False
                bReplay = False
                cmdPause.Enabled = False
                mnuPause.Enabled = False
                cmdTakeScore.Enabled = False

                'show end of game
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                lblMessage.Text = My.Resources.strGameOver
                lblMessage.Refresh()

                'check high score
                Dim bCheck As Boolean = CheckForHighScore(dScore, CheckForDefaultSettings)
                ' CheckForHighScore decides whether dScore qualifies. If it does, the label shows
                ' the top entry, Score(0), and the high-score dialog opens. If not, a 2-second
                ' pause keeps the game-over message on screen.
                If bCheck = True Then
                    lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
                    Dim The_HighScores As New frmHighScores()
                    The_HighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
                    The_HighScores.CurrentGameName = "Triple Peaks"
                    The_HighScores.ShowDialog()
                Else
                    MyAPI.Sleep(2000)
                End If

                Call ShowDeckCards(False)
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblNextCardValue.Visible = False
                lblCurrentRun.Visible = False
                lblTimeRemaining.Visible = False
                lblPeak1Complete.Visible = False
                lblPeak2Complete.Visible = False
                lblPeak3Complete.Visible = False

                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD

                ' After a game, the Pause button and menu item become Replay.
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                lblMessage.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False
                Call HideFieldCards()
                Call ShowUpCards(False)
                Call ShowDeckCards(False)

                UpCard1.Visible = False
                picPeakImage.Visible = False
                Refresh()
                ' The splash returns and game options unlock, which puts the window back in its
                ' state before a game.
                Call ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
            End If

            ' This runs after every branch, including the ones that have just dealt a new round.
            statusTimerInfo.Text = ""
            StatusBar.Refresh()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset in the catch so an error during scoring does not leave the wait
            ' cursor showing. The error is logged and not rethrown.
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
