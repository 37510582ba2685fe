Option Explicit On

Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both the Play button and the Play menu item come here. The button's caption decides what
    ''' happens: InitializeRound changes it to the end-game caption, so a click while a game is
    ''' running goes to EndGame instead of dealing again. Any exception is written to the log and
    ''' swallowed, so a failed click leaves the form as it was when the error happened.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click, mnuPlay.Click
        'PURPOSE: Increase play area and start game or end the game
        Try

            ' The test works only while cmdPlay.Text is set from these same resource strings. Any
            ' other caption text would send every click to EndGame.
            If cmdPlay.Text = My.Resources.strPlayCMD Then
                'Start playing a new game
                If bReplay Or bOpenedSavedGame Then
                    'start from same seed as last time
                    Rnd(dRnd1Seed)
                Else
                    'start new game using new seed
                    dRnd1Seed = -Rnd()
                    ' Calling Rnd with a negative argument reseeds the Visual Basic generator, so
                    ' the Rnd values that follow form a repeatable sequence. Negating a fresh Rnd
                    ' value gives a seed above -1 and up to 0. Keeping it in dRnd1Seed is what
                    ' lets a replay or a reopened saved game reseed the same way in the branch
                    ' above.
                    Rnd(dRnd1Seed)
                End If
                ' The seed has to be set before this call, because PlayGame creates and shuffles
                ' the deck only after the reseeding above.
                PlayGame(sender, e)
            Else
                'The end game button was clicked
                EndGame(sender, e)
            End If


        Catch ex As Exception
            ' Each write is flushed at once so the log stays current even if the application
            ' closes right after the error.
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Resets a whole game and then runs the same round setup that InitializeRound provides. The
    ''' time-bonus step spreads the bonus range over the time limit; for example, a high of 500, a
    ''' low of 100 and a limit of 200 give (500 - 100) / 200 = 2 per unit of time. The deck is built
    ''' and shuffled only after the round setup, just before Deal.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As Object, ByVal e As System.EventArgs)
        'PURPOSE: reset all variables and start the game
        'Inputs: sender, e
        'Returns: Nothing

        Try

            'Disable the game options menu
            mnuGameOptions.Enabled = False

            'Initialize incrementValue
            intIncrementValue = (intTimeBonusHigh - intTimeBonusLow) / intTimeLimit

            'Initialize splash screen and scoreboard
            ShowSplashScreen(False) 'Hide splash screen and display play screen

            ' Deal blocks the UI thread with Sleep, so the form is repainted here to show the play
            ' screen before the deal animation starts.
            Me.Refresh()
            'Set playing indicator
            g_bPlayingAGame = True

            ' Initialize score
            lblScore.Text = My.Resources.strScore & ": 0"

            'initialize round
            intRound = 0

            ' All 52 face-down pictures are hidden first so that Deal can reveal them one at a
            ' time.
            ShowDeckCards(False)

            ' intRound was zeroed above, so the increment inside InitializeRound makes this round
            ' 1. InitializeRound also enables the game timer and switches the Play caption, both
            ' before any card is dealt.
            InitializeRound()

            Me.Refresh()

            'Create a new shuffled deck
            GameDeck.CreateDeck(False)
            ' The deck has to be created and shuffled before Deal, which reads
            ' GameDeck.CurrentCard after turning up the first card.
            GameDeck.ShuffleDeck(0)

            ' The running score is cleared only here, once per game. InitializeRound leaves dScore
            ' alone.
            dScore = 0#

            'deal the cards and start the game play
            Deal()

            ' The "#,###,###" pattern groups thousands, so a target of 15000 shows as 15,000. A
            ' target of zero formats as an empty string, because every digit placeholder is
            ' optional.
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format$(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2

        Catch ex As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Puts every per-round counter, label, timer and button back to its starting state. Each call
    ''' advances intRound by one. It does not deal or shuffle; PlayGame does that after calling it.
    ''' </summary>
    Private Sub InitializeRound()
        'PURPOSE: Prepare the form for the next round

        Try
            intRound += 1
            intCardPoints = 0

            ' Rounds 1 to 3 show their number. Round 4 and any later round show the bonus caption
            ' instead, so intRound 4 gives strRoundBonus rather than a fourth round number.
            If intRound < 4 Then
                lblRound.Text = My.Resources.strRound & ": " & intRound.ToString
            Else
                lblRound.Text = My.Resources.strRoundBonus
            End If

            ' The remaining-card count always restarts at 52, the number of stack pictures that
            ' Deal fills.
            lblRemaining.Text = My.Resources.strCards & ": 52"

            ' The splash-screen title labels are hidden and the scoreboard labels are shown in
            ' their place.
            lblZalbeVanPresents.Visible = False
            lblGameName.Visible = False
            lblPartOf.Visible = False

            lblRound.Visible = True
            lblHighScore.Visible = True
            lblScore.Visible = True
            lblRemaining.Visible = True
            lblCardTotal.Visible = True
            lblCardValue.Visible = True

            intTimeBonus = intTimeBonusHigh
            lblTimeBonus.Text = My.Resources.strTimeBonus & vbCrLf & intTimeBonusHigh.ToString
            lblTimeBonus.Visible = True

            UpCard2.Visible = False
            ' The blink timer restarts every round, and the second up-card stays hidden when a
            ' round begins.
            tmrStartBlinkTimer.Enabled = True

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True

            'initialize count of passed cards
            intPassedCardCount = 0

            'set background colors
            SetTableColors()

            lbl96.ForeColor = Color.Red
            ShowScoreTable(True)

            'disable open and save since can't open or save in the middle of a game
            mnuOpenFile.Enabled = False
            ' Nothing in this method turns Open and Save back on, so they stay disabled for as
            ' long as the game runs.
            mnuSaveFile.Enabled = False

            'initialize time variables
            bGamePaused = False

            TimerBar.Visible = True
            lblTimeRemaining.Visible = True
            ' The bar starts empty and the game timer is enabled at the same point, so the bar and
            ' the clock begin together each round.
            TimerBar.Value = 0
            tmrGameTimer.Enabled = True

            'initialize variables
            bPopulated1 = False
            bPopulated2 = False
            bPopulated3 = False
            bPopulated4 = False
            ' The populated flags, ace counts and column totals form one set per hand column. All
            ' five sets are reset together so that no column carries state into the new round.
            bPopulated5 = False

            intAceCount1 = 0
            intAceCount2 = 0
            intAceCount3 = 0
            intAceCount4 = 0
            intAceCount5 = 0

            intTotalColumn1 = 0
            intTotalColumn2 = 0
            intTotalColumn3 = 0
            intTotalColumn4 = 0
            intTotalColumn5 = 0

            ' The total labels are written from the freshly zeroed fields, so the screen and the
            ' fields agree from the first card.
            lblTotal1.Text = intTotalColumn1.ToString
            lblTotal2.Text = intTotalColumn2.ToString
            lblTotal3.Text = intTotalColumn3.ToString
            lblTotal4.Text = intTotalColumn4.ToString
            lblTotal5.Text = intTotalColumn5.ToString

            lblTotal1.ForeColor = Color.DarkOrange
            lblTotal2.ForeColor = Color.DarkOrange
            lblTotal3.ForeColor = Color.DarkOrange
            lblTotal4.ForeColor = Color.DarkOrange
            lblTotal5.ForeColor = Color.DarkOrange

            lblTotal1.Visible = True
            lblTotal2.Visible = True
            lblTotal3.Visible = True
            lblTotal4.Visible = True
            lblTotal5.Visible = True

            ' Assigning the number 0 to Text relies on implicit conversion to the string "0".
            lblGrandTotal.Text = 0
            lblGrandTotal.ForeColor = Color.Lime
            lblGrandTotal.Visible = True

            ' When PlayGame is the caller, Deal sets this again once the first card is turned up.
            intCurrentCardValue = 0

            'set the deck pictures
            UpdateDeckCardImage()
            'hide deck pictures
            HideStackCards(True)
            'reset tag values on stack cards
            ClearStackTags()
            'reset command buttons
            cmdHit1.Enabled = True
            cmdHit2.Enabled = True
            cmdHit3.Enabled = True
            cmdHit4.Enabled = True
            cmdHit5.Enabled = True

            cmdHit1.Text = My.Resources.strHitCMD
            cmdHit2.Text = My.Resources.strHitCMD
            cmdHit3.Text = My.Resources.strHitCMD
            cmdHit4.Text = My.Resources.strHitCMD
            cmdHit5.Text = My.Resources.strHitCMD

            cmdHit1.BackColor = Color.GreenYellow
            cmdHit2.BackColor = Color.GreenYellow
            cmdHit3.BackColor = Color.GreenYellow
            cmdHit4.BackColor = Color.GreenYellow
            cmdHit5.BackColor = Color.GreenYellow
            cmdPass.BackColor = Color.GreenYellow

            cmdHit1.Visible = True
            cmdHit2.Visible = True
            cmdHit3.Visible = True
            cmdHit4.Visible = True
            cmdHit5.Visible = True

            cmdTakeScore.BackColor = Color.Orange
            ' Each round begins with the take-score button showing the give-up caption in orange.
            cmdTakeScore.Text = My.Resources.strGiveUpCMD
            cmdTakeScore.Enabled = True
            cmdTakeScore.Visible = True

            cmdPause.Text = My.Resources.strPauseCMD
            mnuPause.Text = My.Resources.strPauseCMD
            cmdPause.Enabled = True
            mnuPause.Enabled = True

            ' This caption change is what makes the next click in cmdPlay_Click call EndGame.
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD

            cmdPass.Text = My.Resources.strPassCMD
            cmdPass.Enabled = intPassedCardCount < intCardPassLimit
            cmdPass.Visible = True

            ' A final Refresh paints the reset layout at once, because the caller may go straight
            ' into the blocking deal.
            Me.Refresh()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the card-back choice in g_intDeckType into GameDeck, then gives GameDeck's design
    ''' image to all 52 stack pictures, so a design picked from the menu shows at once.
    ''' CurrentDesign is assigned before CurrentDesignImage is read.
    ''' </summary>
    Private Sub UpdateDeckCardImage()
        'PURPOSE: Update all back image of card desk and the stack cards
        Try
            GameDeck.CurrentDesign = g_intDeckType
            Deck1.Image = GameDeck.CurrentDesignImage
            Deck2.Image = GameDeck.CurrentDesignImage
            Deck3.Image = GameDeck.CurrentDesignImage
            Deck4.Image = GameDeck.CurrentDesignImage
            Deck5.Image = GameDeck.CurrentDesignImage
            Deck6.Image = GameDeck.CurrentDesignImage
            Deck7.Image = GameDeck.CurrentDesignImage
            Deck8.Image = GameDeck.CurrentDesignImage
            Deck9.Image = GameDeck.CurrentDesignImage
            Deck10.Image = GameDeck.CurrentDesignImage
            Deck11.Image = GameDeck.CurrentDesignImage
            Deck12.Image = GameDeck.CurrentDesignImage
            Deck13.Image = GameDeck.CurrentDesignImage
            Deck14.Image = GameDeck.CurrentDesignImage
            Deck15.Image = GameDeck.CurrentDesignImage
            Deck16.Image = GameDeck.CurrentDesignImage
            Deck17.Image = GameDeck.CurrentDesignImage
            Deck18.Image = GameDeck.CurrentDesignImage
            Deck19.Image = GameDeck.CurrentDesignImage
            Deck20.Image = GameDeck.CurrentDesignImage
            Deck21.Image = GameDeck.CurrentDesignImage
            Deck22.Image = GameDeck.CurrentDesignImage
            Deck23.Image = GameDeck.CurrentDesignImage
            Deck24.Image = GameDeck.CurrentDesignImage
            Deck25.Image = GameDeck.CurrentDesignImage
            Deck26.Image = GameDeck.CurrentDesignImage
            Deck27.Image = GameDeck.CurrentDesignImage
            Deck28.Image = GameDeck.CurrentDesignImage
            Deck29.Image = GameDeck.CurrentDesignImage
            Deck30.Image = GameDeck.CurrentDesignImage
            Deck31.Image = GameDeck.CurrentDesignImage
            Deck32.Image = GameDeck.CurrentDesignImage
            Deck33.Image = GameDeck.CurrentDesignImage
            Deck34.Image = GameDeck.CurrentDesignImage
            Deck35.Image = GameDeck.CurrentDesignImage
            Deck36.Image = GameDeck.CurrentDesignImage
            Deck37.Image = GameDeck.CurrentDesignImage
            Deck38.Image = GameDeck.CurrentDesignImage
            Deck39.Image = GameDeck.CurrentDesignImage
            Deck40.Image = GameDeck.CurrentDesignImage
            Deck41.Image = GameDeck.CurrentDesignImage
            Deck42.Image = GameDeck.CurrentDesignImage
            Deck43.Image = GameDeck.CurrentDesignImage
            Deck44.Image = GameDeck.CurrentDesignImage
            Deck45.Image = GameDeck.CurrentDesignImage
            Deck46.Image = GameDeck.CurrentDesignImage
            Deck47.Image = GameDeck.CurrentDesignImage
            Deck48.Image = GameDeck.CurrentDesignImage
            Deck49.Image = GameDeck.CurrentDesignImage
            Deck50.Image = GameDeck.CurrentDesignImage
            Deck51.Image = GameDeck.CurrentDesignImage
            Deck52.Image = GameDeck.CurrentDesignImage
        Catch ex As Exception
            ' Errors from this method are logged under the name UpdateCardDeckImage.
            oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Reveals face-down pictures to match the current card's number. Deck1 to Deck25 always show.
    ''' DeckN, for N from 26 to 52, shows only when CurrentCard.CardNumber is below 53 - N. The
    ''' method only ever sets Visible to True, so pictures already shown are never hidden here.
    ''' </summary>
    Private Sub ShowPartialDeckCards()
        ' PURPOSE: Show only necessary cards
        Try
            Deck1.Visible = True
            Deck2.Visible = True
            Deck3.Visible = True
            Deck4.Visible = True
            Deck5.Visible = True
            Deck6.Visible = True
            Deck7.Visible = True
            Deck8.Visible = True
            Deck9.Visible = True
            Deck10.Visible = True
            Deck11.Visible = True
            Deck12.Visible = True
            Deck13.Visible = True
            Deck14.Visible = True
            Deck15.Visible = True
            Deck16.Visible = True
            Deck17.Visible = True
            Deck18.Visible = True
            Deck19.Visible = True
            Deck20.Visible = True
            Deck21.Visible = True
            Deck22.Visible = True
            Deck23.Visible = True
            Deck24.Visible = True
            Deck25.Visible = True
            ' With CardNumber 10, Deck26 through Deck42 pass (10 < 11) but Deck43 fails (10 < 10),
            ' giving 42 backs, which is 52 - 10. Any CardNumber of 27 or more leaves just the
            ' first 25.
            If GameDeck.CurrentCard.CardNumber < 27 Then Deck26.Visible = True
            If GameDeck.CurrentCard.CardNumber < 26 Then Deck27.Visible = True
            If GameDeck.CurrentCard.CardNumber < 25 Then Deck28.Visible = True
            If GameDeck.CurrentCard.CardNumber < 24 Then Deck29.Visible = True
            If GameDeck.CurrentCard.CardNumber < 23 Then Deck30.Visible = True
            If GameDeck.CurrentCard.CardNumber < 22 Then Deck31.Visible = True
            If GameDeck.CurrentCard.CardNumber < 21 Then Deck32.Visible = True
            If GameDeck.CurrentCard.CardNumber < 20 Then Deck33.Visible = True
            If GameDeck.CurrentCard.CardNumber < 19 Then Deck34.Visible = True
            If GameDeck.CurrentCard.CardNumber < 18 Then Deck35.Visible = True
            If GameDeck.CurrentCard.CardNumber < 17 Then Deck36.Visible = True
            If GameDeck.CurrentCard.CardNumber < 16 Then Deck37.Visible = True
            If GameDeck.CurrentCard.CardNumber < 15 Then Deck38.Visible = True
            If GameDeck.CurrentCard.CardNumber < 14 Then Deck39.Visible = True
            If GameDeck.CurrentCard.CardNumber < 13 Then Deck40.Visible = True
            If GameDeck.CurrentCard.CardNumber < 12 Then Deck41.Visible = True
            If GameDeck.CurrentCard.CardNumber < 11 Then Deck42.Visible = True
            If GameDeck.CurrentCard.CardNumber < 10 Then Deck43.Visible = True
            If GameDeck.CurrentCard.CardNumber < 9 Then Deck44.Visible = True
            If GameDeck.CurrentCard.CardNumber < 8 Then Deck45.Visible = True
            If GameDeck.CurrentCard.CardNumber < 7 Then Deck46.Visible = True
            If GameDeck.CurrentCard.CardNumber < 6 Then Deck47.Visible = True
            If GameDeck.CurrentCard.CardNumber < 5 Then Deck48.Visible = True
            If GameDeck.CurrentCard.CardNumber < 4 Then Deck49.Visible = True
            If GameDeck.CurrentCard.CardNumber < 3 Then Deck50.Visible = True
            If GameDeck.CurrentCard.CardNumber < 2 Then Deck51.Visible = True
            If GameDeck.CurrentCard.CardNumber < 1 Then Deck52.Visible = True

        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Sets all 52 stack pictures to the same visibility. PlayGame passes False to clear the table
    ''' before the deal animation.
    ''' </summary>
    Private Sub ShowDeckCards(ByVal Show As Boolean)
        'PURPOSE: show the playing deck and upcards as requested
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
    ''' Animates the deal by showing all 52 backs one by one, waits a quarter second, then turns up
    ''' the first card. Sleep runs on the UI thread, so the form ignores input until this returns:
    ''' at least 52 × 10 ms plus 250 ms, about 770 ms.
    ''' </summary>
    Private Sub Deal()
        'PURPOSE: Deal out the cards and start of game
        Try
            ' A sound plays only when g_bPlaySounds is on; the same check guards the second sound
            ' below.
            If g_bPlaySounds = True Then sndPlaySound(Aud_Deal&, 1)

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

            Sleep(250)

            If g_bPlaySounds = True Then sndPlaySound(Aud_DealOne&, 1)

            ' The flip has to come before the lines below, which read GameDeck.CurrentCard to get
            ' the up-card's image and value.
            FlipACard(Deck0, Deck1, GameDeck, False)

            UpCard1.Image = GameDeck.CurrentCard.CardImage
            ' The Tag keeps the raw CardValue, while intCurrentCardValue holds its numeric form.
            UpCard1.Tag = GameDeck.CurrentCard.CardValue

            ' Hiding Deck52, the last picture dealt, takes one back off the stack for the card now
            ' face up.
            Deck52.Visible = False

            UpCard1.Visible = True

            ' Val reads leading digits and returns 0 when there are none, so a non-numeric
            ' CardValue becomes 0 instead of raising an error.
            intCurrentCardValue = Val(GameDeck.CurrentCard.CardValue)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Shows one stack picture with the current back design. Refresh forces the paint before the 10
    ''' ms Sleep; without it, the blocked UI thread would show all 52 cards together only at the
    ''' end.
    ''' </summary>
    Private Sub DealACard(ByVal CardToDeal As PictureBox)
        ' PURPOSE:  Deal out a card
        Try
            Dim lPause As Integer
            lPause = 10
            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True
            CardToDeal.Refresh()
            Sleep(lPause)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealACard: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub


    ''' <summary>
    ''' Toggles the sound option in code. The check mark is flipped by hand, g_bPlaySounds is kept
    ''' equal to it, and the new state is stored with SaveSetting, which keeps Visual Basic
    ''' application settings in the current user's registry.
    ''' </summary>
    Private Sub mnuPlaySounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlaySounds.Click
        'PURPOSE: Set global sound variable to true (play sounds) or false (node sounds)
        Try


            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If

            ' The Boolean is saved in its text form, "True" or "False".
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", mnuPlaySounds.Checked)

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Unchecks all thirteen card-back menu items so each design handler can then check only its
    ''' own item. A new design item must be added here too, or two items could end up checked.
    ''' </summary>
    Private Sub ClearDeckMenuChecks()
        'PURPOSE: clear all of the menu chceks for different game decks
        Try
            mnuAstronaut.Checked = False
            mnuBlueCheckers.Checked = False
            mnuCar.Checked = False
            mnuClouds.Checked = False
            mnuFish.Checked = False
            mnuFrog.Checked = False
            mnuGoldenRod.Checked = False
            mnuIsland.Checked = False
            mnuMagenta.Checked = False
            mnuRose.Checked = False
            mnuSandDune.Checked = False
            mnuDeck.Checked = False
            mnuTurquoise.Checked = False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ClearDeckMenuChecks: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Every design handler runs the same steps in order: clear all checks, set g_intDeckType,
    ''' redraw the stack backs, save the same number under Deck Style, then check its own item.
    ''' Clouds is design 1.
    ''' </summary>
    Private Sub mnuClouds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClouds.Click

        ClearDeckMenuChecks()

        g_intDeckType = 1
        UpdateDeckCardImage()
        ' The saved Deck Style must be the number just given to g_intDeckType, so the stored
        ' choice matches the backs now shown.
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 1)
        mnuClouds.Checked = True
    End Sub

    Private Sub mnuFish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFish.Click

        ClearDeckMenuChecks()

        ' Fish is design 3. Because UpdateDeckCardImage runs before the save, the new backs appear
        ' even if saving then fails.
        g_intDeckType = 3
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 3)
        mnuFish.Checked = True
    End Sub

    Private Sub mnuFrog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFrog.Click

        ClearDeckMenuChecks()

        ' Frog is design 4, stored under the same Deck Style key as every other design.
        g_intDeckType = 4
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 4)
        mnuFrog.Checked = True
    End Sub

    Private Sub mnuRose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRose.Click
        ClearDeckMenuChecks()

        ' Rose is design 5. This assignment overwrites any earlier choice in g_intDeckType, since
        ' only one design is current at a time.
        g_intDeckType = 5
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 5)
        mnuRose.Checked = True
    End Sub

    Private Sub mnuIsland_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIsland.Click

        ClearDeckMenuChecks()

        ' Island is design 6.
        g_intDeckType = 6
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 6)
        mnuIsland.Checked = True
    End Sub

    Private Sub mnuBlueCheckers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlueCheckers.Click

        ClearDeckMenuChecks()

        ' Blue Checkers is design 7.
        g_intDeckType = 7
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 7)
        mnuBlueCheckers.Checked = True
    End Sub

    Private Sub mnuMagenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMagenta.Click

        ClearDeckMenuChecks()

        ' Magenta is design 8.
        g_intDeckType = 8
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 8)
        mnuMagenta.Checked = True
    End Sub

    Private Sub mnuSandDune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSandDune.Click

        ClearDeckMenuChecks()

        ' Sand Dune is design 9.
        g_intDeckType = 9
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 9)
        mnuSandDune.Checked = True
    End Sub

    Private Sub mnuAstronaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAstronaut.Click

        ClearDeckMenuChecks()

        ' Astronaut is design 10.
        g_intDeckType = 10
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 10)
        mnuAstronaut.Checked = True
    End Sub

    Private Sub mnuGoldenRod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGoldenRod.Click

        ClearDeckMenuChecks()

        ' Golden Rod is design 11.
        g_intDeckType = 11
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 11)
        mnuGoldenRod.Checked = True
    End Sub

    Private Sub mnuCar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCar.Click

        ClearDeckMenuChecks()

        ' Car is design 12, the highest number set by these handlers.
        g_intDeckType = 12
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 12)
        mnuCar.Checked = True
    End Sub

    ''' <summary>
    ''' Despite its name, this handler serves mnuTurquoise. It sets design 2, the number between
    ''' Clouds (1) and Fish (3).
    ''' </summary>
    Private Sub TurquoisePatternToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTurquoise.Click

        ClearDeckMenuChecks()

        g_intDeckType = 2
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 2)
        mnuTurquoise.Checked = True
    End Sub

End Class
