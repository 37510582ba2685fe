Option Strict On
Option Explicit On

Imports Game_Library.ConstantsAndObjects
Imports Functions_Library
Imports Functions_Library.MyAPI

Partial Public Class frmPokerScramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Show the cards of the deck that are still left
    ''' </summary>
    Private Sub ShowPartialDeckCards()
        ' Image DeckK is made visible when CardNumber < 53 - K, so with n cards used, Deck1
        ' through Deck(52 - n) are shown. For example, CardNumber 10 shows Deck1 to Deck42,
        ' because 10 < 11 but not 10 < 10. The method only ever sets Visible to True, so any
        ' hiding is left to other code.
        Try
            'Show the portions of the deck not covered by other cards
            If GameDeck.CurrentCard.CardNumber = 52 Then 'The deck is used up and empty
                Deck1.Image = My.Resources.PhydeauxEmpty
            End If
            If GameDeck.CurrentCard.CardNumber < 52 Then Deck1.Visible = True
            If GameDeck.CurrentCard.CardNumber < 51 Then Deck2.Visible = True
            If GameDeck.CurrentCard.CardNumber < 50 Then Deck3.Visible = True
            If GameDeck.CurrentCard.CardNumber < 49 Then Deck4.Visible = True
            If GameDeck.CurrentCard.CardNumber < 48 Then Deck5.Visible = True
            If GameDeck.CurrentCard.CardNumber < 47 Then Deck6.Visible = True
            If GameDeck.CurrentCard.CardNumber < 46 Then Deck7.Visible = True
            If GameDeck.CurrentCard.CardNumber < 45 Then Deck8.Visible = True
            If GameDeck.CurrentCard.CardNumber < 44 Then Deck9.Visible = True
            If GameDeck.CurrentCard.CardNumber < 43 Then Deck10.Visible = True
            If GameDeck.CurrentCard.CardNumber < 42 Then Deck11.Visible = True
            If GameDeck.CurrentCard.CardNumber < 41 Then Deck12.Visible = True
            If GameDeck.CurrentCard.CardNumber < 40 Then Deck13.Visible = True
            If GameDeck.CurrentCard.CardNumber < 39 Then Deck14.Visible = True
            If GameDeck.CurrentCard.CardNumber < 38 Then Deck15.Visible = True
            If GameDeck.CurrentCard.CardNumber < 37 Then Deck16.Visible = True
            If GameDeck.CurrentCard.CardNumber < 36 Then Deck17.Visible = True
            If GameDeck.CurrentCard.CardNumber < 35 Then Deck18.Visible = True
            If GameDeck.CurrentCard.CardNumber < 34 Then Deck19.Visible = True
            If GameDeck.CurrentCard.CardNumber < 33 Then Deck20.Visible = True
            If GameDeck.CurrentCard.CardNumber < 32 Then Deck21.Visible = True
            If GameDeck.CurrentCard.CardNumber < 31 Then Deck22.Visible = True
            If GameDeck.CurrentCard.CardNumber < 30 Then Deck23.Visible = True
            If GameDeck.CurrentCard.CardNumber < 29 Then Deck24.Visible = True
            If GameDeck.CurrentCard.CardNumber < 28 Then Deck25.Visible = True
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
            ' Errors are logged and flushed at once, then swallowed, so a failure here leaves the
            ' deck partly updated instead of stopping the game.
            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Exit the program
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click, cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' They clicked the play or stop button
    ''' </summary>
    Private Sub cmdPlay_Click(sender As Object, e As EventArgs) Handles mnuPlay.Click, cmdPlay.Click
        Try
            ' The button caption decides the action. Only an exact match with strPlayCMD starts a
            ' game, and any other caption is treated as Stop.
            If cmdPlay.Text = My.Resources.strPlayCMD Then
                ' A replay or saved game reseeds from the stored value, so the random sequence
                ' repeats.
                If bReplay Or bOpenedSavedGame Then
                    Rnd(CSng(dRnd1Seed))
                Else
                    ' Rnd() lies in [0, 1), so the stored seed lies in (-1, 0]. For example, 0.25
                    ' becomes -0.25, and Rnd(-0.25) then reseeds the generator from it.
                    dRnd1Seed = -Rnd()
                    Rnd(CSng(dRnd1Seed))
                End If
                ' PlayGame runs the same seeding step again. In the fresh-game path it draws and
                ' keeps a new seed, so the value kept in dRnd1Seed after PlayGame is the one in
                ' force when the deck is shuffled.
                PlayGame(sender, e)
            Else
                ' Any caption other than strPlayCMD means a game is running, so the click ends it
                ' instead.
                EndGame(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Start a new game
    ''' </summary>
    Private Sub PlayGame(sender As Object, e As EventArgs)
        Try
            ' The options menu is disabled as soon as a game starts. Nothing in this method turns
            ' it back on.
            mnuGameOptions.Enabled = False

            ' The splash screen is hidden and the form repainted before the seeding and dealing,
            ' which keep the UI thread busy.
            ShowSplashScreen(False)
            Refresh()

            ' Seeding must happen before CreateDeck and ShuffleDeck, so that a stored seed puts
            ' the generator in the same state before the shuffle.
            If bReplay Or bOpenedSavedGame Then
                Rnd(CSng(dRnd1Seed))
            Else
                dRnd1Seed = -Rnd()
                Rnd(CSng(dRnd1Seed))
            End If
            ' Global flag marking that a game is in progress. It is set before the deck is built.
            g_bPlayingAGame = True
            lblScore.Text = My.Resources.strScore & ": 0"
            intRound = 1
            Refresh()

            ' The deck is built before it is shuffled. Reversing these calls would shuffle the old
            ' deck and then replace it.
            GameDeck.CreateDeck(False)
            GameDeck.ShuffleDeck(0)

            ' The score is reset before InitializeRound runs, and the bonus text is built after
            ' it, because that text reads dScoreforBonus.
            dScore = 0
            InitializeRound()
            ' The target is placed between two resource strings. A target of 25000 reads as
            ' strMakeXForBonus1, then "25,000", then strMakeXForBonus2.
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2

            'Deal the cards
            Deal()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' A new game just started, or the next round is going to start
    ''' </summary>
    Private Sub Deal()
        ' A wait cursor is shown for the whole deal and restored on both the success path and the
        ' error path. The deal places all 52 deck images, turns up the current card, blanks and
        ' shows the field, flips Deck0/Deck1, and then starts the timer.
        Try
            Cursor = Cursors.WaitCursor
            If g_bPlaySounds Then
                sndPlaySound(Aud_Deal, 1)
            End If

            'Deal the cards
            DealACard(Deck1)
            ' The deck images are dealt in fixed order from Deck1 to Deck52. DealACard receives
            ' only the PictureBox, so the order of these calls is the order of the deal.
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
            If g_bPlaySounds Then
                sndPlaySound(Aud_DealOne, 1)
            End If

            ' The up card shows whatever card GameDeck points at once the deck images are dealt.
            ' Its Tag stores that card's value for later use.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            ' Deck52 is hidden at the same moment UpCard1 is shown, so both images are never
            ' displayed together after the deal.
            Deck52.Visible = False
            UpCard1.Visible = True
            UpCard1.Refresh()

            'Display the Empty Field Cards
            ShowEmptyField()

            'Show the Field Cards
            ShowFieldCards(True)

            ' The flip runs only after the field is blanked and shown. Its final argument is
            ' False.
            FlipACard(Deck0, Deck1, GameDeck, False)
            ' The timer starts only after every dealing step above has finished without error. If
            ' anything fails, the Catch block leaves the timer off.
            tmrGameTimer.Enabled = True

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored here as well, so an error part way through the deal does not
            ' leave the wait cursor showing.
            Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Cover the empty field where the field cards are with blank cards when a game starts
    ''' </summary>
    Public Sub ShowEmptyField()
        ' Every slot gets the empty image and an empty Tag, which resets the whole field before a
        ' deal. This is the only shown routine that clears field Tags.
        FieldCard1.Image = My.Resources.PhydeauxEmpty
        FieldCard2.Image = My.Resources.PhydeauxEmpty
        FieldCard3.Image = My.Resources.PhydeauxEmpty
        FieldCard4.Image = My.Resources.PhydeauxEmpty
        FieldCard5.Image = My.Resources.PhydeauxEmpty
        FieldCard6.Image = My.Resources.PhydeauxEmpty
        FieldCard7.Image = My.Resources.PhydeauxEmpty
        FieldCard8.Image = My.Resources.PhydeauxEmpty
        FieldCard9.Image = My.Resources.PhydeauxEmpty
        FieldCard10.Image = My.Resources.PhydeauxEmpty
        FieldCard11.Image = My.Resources.PhydeauxEmpty
        FieldCard12.Image = My.Resources.PhydeauxEmpty
        FieldCard13.Image = My.Resources.PhydeauxEmpty
        FieldCard14.Image = My.Resources.PhydeauxEmpty
        FieldCard15.Image = My.Resources.PhydeauxEmpty
        FieldCard16.Image = My.Resources.PhydeauxEmpty
        FieldCard17.Image = My.Resources.PhydeauxEmpty
        FieldCard18.Image = My.Resources.PhydeauxEmpty
        FieldCard19.Image = My.Resources.PhydeauxEmpty
        FieldCard20.Image = My.Resources.PhydeauxEmpty
        FieldCard21.Image = My.Resources.PhydeauxEmpty
        FieldCard22.Image = My.Resources.PhydeauxEmpty
        FieldCard23.Image = My.Resources.PhydeauxEmpty
        FieldCard24.Image = My.Resources.PhydeauxEmpty
        FieldCard25.Image = My.Resources.PhydeauxEmpty

        ' An empty Tag marks a slot that holds no card. DealFieldCard later replaces it with a
        ' CardValue.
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

    ''' <summary>
    ''' Show/hide the Field Cards so the user can see/take them
    ''' </summary>
    Private Sub ShowFieldCards(Show As Boolean)
        ' All 25 slots are given the same visibility. Images and Tags are left untouched, so
        ' hiding and showing again keeps the field's cards.
        FieldCard1.Visible = Show
        FieldCard2.Visible = Show
        FieldCard3.Visible = Show
        FieldCard4.Visible = Show
        FieldCard5.Visible = Show
        FieldCard6.Visible = Show
        FieldCard7.Visible = Show
        FieldCard8.Visible = Show
        FieldCard9.Visible = Show
        FieldCard10.Visible = Show
        FieldCard11.Visible = Show
        FieldCard12.Visible = Show
        FieldCard13.Visible = Show
        FieldCard14.Visible = Show
        FieldCard15.Visible = Show
        FieldCard16.Visible = Show
        FieldCard17.Visible = Show
        FieldCard18.Visible = Show
        FieldCard19.Visible = Show
        FieldCard20.Visible = Show
        FieldCard21.Visible = Show
        FieldCard22.Visible = Show
        FieldCard23.Visible = Show
        FieldCard24.Visible = Show
        FieldCard25.Visible = Show
    End Sub

    ''' <summary>
    ''' Deal the next card of the deck onto the given field position and update the remaining card count.
    ''' </summary>
    Private Sub DealFieldCard(CardToDeal As PictureBox)
        ' The Static counter keeps its value across calls and across games, because nothing resets
        ' it. It starts at 1 and is incremented before use, so the first call sees 2.
        Static IntCards As Integer = 1

        Try
            IntCards += 1
            ' The deck is advanced before CurrentCard is read, so each call places the next card
            ' rather than the one already shown.
            GameDeck.IncrementCard()
            CardToDeal.Image = GameDeck.CurrentCard.CardImage
            CardToDeal.Tag = GameDeck.CurrentCard.CardValue
            CardToDeal.Visible = True
            CardToDeal.Refresh()
            UpdateDeckCards()
            ' The remaining count is 52 minus the cards used. For example, CardNumber 27 shows
            ' strCards followed by ": 25".
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString
            lblRemaining.Refresh()

            'Play sound
            If g_bPlaySounds Then
                ' The sound plays on every third card dealt. While the counter has not been reset,
                ' the 2nd, 5th and 8th calls reach 3, 6 and 9 and play it.
                If IntCards Mod 3 = 0 Then
                    sndPlaySound(Aud_DealOne, 1)
                End If
            End If

            ' Each card pauses after its own Refresh calls, so the deal is painted card by card.
            ' Twenty-five cards add 25 such pauses.
            Sleep(75)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealFieldCard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Set the style of the Deck's cards
    ''' </summary>
    Private Sub mnuClouds_Click(sender As Object, e As EventArgs) Handles mnuClouds.Click
        ' Every deck-style handler follows the same order. It clears all checks, sets
        ' g_intDeckType, redraws the card backs, saves the choice, and then checks its own item,
        ' so only one style is ever checked.
        ClearDeckMenuChecks()
        g_intDeckType = 1
        UpdateDeckCardImage()
        ' SaveSetting writes to the VB per-user settings store. The style number is stored as text
        ' under this application name, section and key, and any code reading it back must use the
        ' same three names.
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(1))
        mnuClouds.Checked = True
    End Sub
    Private Sub mnuFish_Click(sender As Object, e As EventArgs) Handles mnuFish.Click
        ' Fish is style 3. Numbers 1 to 12 identify the styles, and each handler writes its own
        ' number to the setting.
        ClearDeckMenuChecks()
        g_intDeckType = 3
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(3))
        mnuFish.Checked = True
    End Sub
    Private Sub mnuFrog_Click(sender As Object, e As EventArgs) Handles mnuFrog.Click
        ClearDeckMenuChecks()
        g_intDeckType = 4
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(4))
        mnuFrog.Checked = True
    End Sub
    Private Sub mnuRose_Click(sender As Object, e As EventArgs) Handles mnuRose.Click
        ClearDeckMenuChecks()
        g_intDeckType = 5
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(5))
        mnuRose.Checked = True
    End Sub
    Private Sub mnuIsland_Click(sender As Object, e As EventArgs) Handles mnuIsland.Click
        ClearDeckMenuChecks()
        g_intDeckType = 6
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(6))
        mnuIsland.Checked = True
    End Sub
    Private Sub mnuBlueCheckers_Click(sender As Object, e As EventArgs) Handles mnuBlueCheckers.Click
        ClearDeckMenuChecks()
        g_intDeckType = 7
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(7))
        mnuBlueCheckers.Checked = True
    End Sub
    Private Sub mnuMagenta_Click(sender As Object, e As EventArgs) Handles mnuMagenta.Click
        ClearDeckMenuChecks()
        g_intDeckType = 8
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(8))
        mnuMagenta.Checked = True
    End Sub
    Private Sub mnuSandDune_Click(sender As Object, e As EventArgs) Handles mnuSandDune.Click
        ClearDeckMenuChecks()
        g_intDeckType = 9
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(9))
        mnuSandDune.Checked = True
    End Sub
    Private Sub mnuAstronaut_Click(sender As Object, e As EventArgs) Handles mnuAstronaut.Click
        ClearDeckMenuChecks()
        ' Astronaut is style 10. The value stored must agree with the number assigned to
        ' g_intDeckType just above.
        g_intDeckType = 10
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(10))
        mnuAstronaut.Checked = True
    End Sub
    Private Sub mnuGoldenRod_Click(sender As Object, e As EventArgs) Handles mnuGoldenRod.Click
        ClearDeckMenuChecks()
        g_intDeckType = 11
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11))
        mnuGoldenRod.Checked = True
    End Sub
    Private Sub mnuCar_Click(sender As Object, e As EventArgs) Handles mnuCar.Click
        ClearDeckMenuChecks()
        g_intDeckType = 12
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(12))
        mnuCar.Checked = True
    End Sub
    ''' <summary>
    ''' The Turquoise handler keeps its different name and position but sets style 2, which falls
    ''' between Clouds (1) and Fish (3).
    ''' </summary>
    Private Sub TurquoisePatternToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuTurquoise.Click
        ClearDeckMenuChecks()
        g_intDeckType = 2
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(2))
        ' The check is set last, after ClearDeckMenuChecks has cleared the others, so the
        ' Turquoise item ends up as the only checked style.
        mnuTurquoise.Checked = True
    End Sub
End Class
